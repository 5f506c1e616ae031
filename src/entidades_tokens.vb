' Maps the entidades_tokens entity: a 64-bit key, a required creation Date, a valido flag, a
' required token string and a nullable idEntidad, plus a reference navigation to entidades over
' the FK_idEntidad association. Scalar setters report each write to the change tracker, and the
' token setter refuses Nothing. Createentidades_tokens sets every non-nullable column and leaves
' idEntidad and the navigation empty.
Imports System.ComponentModel
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization
Imports System.Xml.Serialization
<Serializable(),  _
 EdmEntityTypeAttribute(NamespaceName:="gestionseltefenModel", Name:="entidades_tokens"),  _
 DataContractAttribute(IsReference:=true)>  _
Public Class entidades_tokens
    Inherits EntityObject
    
    ''' <summary>
    ''' The caller chooses id, creacion and valido; nothing here stamps the current time, generates
    ''' a token or defaults valido to True.
    ''' </summary>
    Public Shared Function Createentidades_tokens(ByVal id As Long, ByVal creacion As Date, ByVal valido As Boolean, ByVal token As String) As entidades_tokens
        Dim entidades_tokens As New entidades_tokens()
        entidades_tokens.id = id
        entidades_tokens.creacion = creacion
        entidades_tokens.valido = valido
        entidades_tokens.token = token
        Return entidades_tokens
    End Function
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property id() As Long
        Get
            Return Me._id
        End Get
        Set
            ' Key guard: on a fresh instance _id is 0L, so Createentidades_tokens(0, ...) reports
            ' no key change, while any nonzero id is reported once.
            If (Me._id <> value) Then
                Me.ReportPropertyChanging("id")
                Me._id = StructuralObject.SetValidValue(value, "id")
                Me.ReportPropertyChanged("id")
            End If
        End Set
    End Property
    Private _id As Long
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property idEntidad() As Nullable(Of Integer)
        Get
            Return Me._idEntidad
        End Get
        Set
            ' idEntidad is Nullable(Of Integer), so Nothing passes SetValidValue unchanged and a
            ' token can hold no value here.
            Me.ReportPropertyChanging("idEntidad")
            Me._idEntidad = StructuralObject.SetValidValue(value, "idEntidad")
            Me.ReportPropertyChanged("idEntidad")
        End Set
    End Property
    Private _idEntidad As Nullable(Of Integer)
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property creacion() As Date
        Get
            Return Me._creacion
        End Get
        Set
            Me.ReportPropertyChanging("creacion")
            Me._creacion = StructuralObject.SetValidValue(value, "creacion")
            Me.ReportPropertyChanged("creacion")
        End Set
    End Property
    Private _creacion As Date
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property valido() As Boolean
        Get
            Return Me._valido
        End Get
        Set
            ' A plain Boolean: an object made with New and never assigned reads False, and there
            ' is no third state.
            Me.ReportPropertyChanging("valido")
            Me._valido = StructuralObject.SetValidValue(value, "valido")
            Me.ReportPropertyChanged("valido")
        End Set
    End Property
    Private _valido As Boolean
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property token() As String
        Get
            Return Me._token
        End Get
        Set
            Me.ReportPropertyChanging("token")
            ' False marks token as non-nullable, so Nothing throws ConstraintException; the check
            ' runs after ReportPropertyChanging has already fired.
            Me._token = StructuralObject.SetValidValue(value, false, "token")
            Me.ReportPropertyChanged("token")
        End Set
    End Property
    Private _token As String
    
    <XmlIgnoreAttribute(),  _
     SoapIgnoreAttribute(),  _
     DataMemberAttribute(),  _
     EdmRelationshipNavigationPropertyAttribute("gestionseltefenModel", "FK_idEntidad", "entidades")>  _
    Public Property entidades() As entidades
        Get
            ' Returns the related entidades through the FK_idEntidad reference's Value; assigning
            ' Nothing removes the link.
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of entidades)("gestionseltefenModel.FK_idEntidad", "entidades").Value
        End Get
        Set
            CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of entidades)("gestionseltefenModel.FK_idEntidad", "entidades").Value = value
        End Set
    End Property
    
    <BrowsableAttribute(false),  _
     DataMemberAttribute()>  _
    Public Property entidadesReference() As EntityReference(Of entidades)
        Get
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of entidades)("gestionseltefenModel.FK_idEntidad", "entidades")
        End Get
        Set
            ' Nothing is ignored; a non-null reference is attached through
            ' InitializeRelatedReference, the route for a deserialized reference rather than for
            ' relinking.
            If (value Is Nothing)=false Then
                CType(Me,IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of entidades)("gestionseltefenModel.FK_idEntidad", "entidades", value)
            End If
        End Set
    End Property
    
End Class
