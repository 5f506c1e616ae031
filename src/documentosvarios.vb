' Maps one row of the documentosvarios entity set onto an Entity Framework EntityObject. Its
' scalar properties hold the row's columns, and its navigation properties reach two enumeraciones
' rows through two different associations, plus a ficheros row and a usuarios row. Each scalar
' setter calls ReportPropertyChanging, writes the field through StructuralObject.SetValidValue,
' then calls ReportPropertyChanged, so the context's change tracker and any PropertyChanged
' listeners see the edit. Navigation properties keep no fields of their own: they read and write
' through the RelationshipManager, keyed by association name and target role.
' Createdocumentosvarios fills the five non-nullable columns and leaves the four nullable ones as
' Nothing.
Imports System.ComponentModel
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization
Imports System.Xml.Serialization
   
''' <summary>
''' Entity for a miscellaneous document, mapped to the documentosvarios type of
''' gestionseltefenModel. IsReference on the data contract makes the serializer keep shared
''' references and cycles between related entities instead of copying them.
''' </summary>
<Serializable(),  _
 EdmEntityTypeAttribute(NamespaceName:="gestionseltefenModel", Name:="documentosvarios"),  _
 DataContractAttribute(IsReference:=true)>  _
Public Class documentosvarios
    Inherits EntityObject
    
    ''' <summary>
    ''' Factory that sets exactly the non-nullable columns, and it does so through the property
    ''' setters, so each assignment is change-reported like any later edit. Descripcion,
    ''' idUsuarioRevisor, FechaRevision, FechaModificacion and all four navigations stay empty until
    ''' set. No key is produced here; the caller supplies idDocumentosVarios.
    ''' </summary>
    Public Shared Function Createdocumentosvarios(ByVal idDocumentosVarios As Integer, ByVal fechaEmision As Date, ByVal idTipo As Integer, ByVal idEstado As Integer, ByVal idFichero As Integer) As documentosvarios
        Dim documentosvarios As New documentosvarios()
        ' On a new instance _idDocumentosVarios starts at 0. Passing 0 therefore makes the key
        ' setter's guard false and reports nothing, while a value such as 7 is reported once.
        documentosvarios.idDocumentosVarios = idDocumentosVarios
        documentosvarios.FechaEmision = fechaEmision
        documentosvarios.idTipo = idTipo
        documentosvarios.idEstado = idEstado
        documentosvarios.idFichero = idFichero
        Return documentosvarios
    End Function
    
    ''' <summary>
    ''' Entity key: EntityKeyProperty:=true makes this the value the context identifies the object
    ''' by, and IsNullable:=false matches the plain Integer type.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property idDocumentosVarios() As Integer
        Get
            Return Me._idDocumentosVarios
        End Get
        Set
            ' Only the key setter compares first, so reassigning the current key skips both
            ' notifications. Every other setter in this class reports each assignment, even one
            ' that repeats the stored value.
            If (Me._idDocumentosVarios <> value) Then
                Me.ReportPropertyChanging("idDocumentosVarios")
                Me._idDocumentosVarios = StructuralObject.SetValidValue(value, "idDocumentosVarios")
                Me.ReportPropertyChanged("idDocumentosVarios")
            End If
        End Set
    End Property
    Private _idDocumentosVarios As Integer
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property Descripcion() As String
        Get
            Return Me._Descripcion
        End Get
        Set
            Me.ReportPropertyChanging("Descripcion")
            ' The true argument accepts Nothing for this nullable column. With false, as
            ' RazonSocial and token use, Nothing makes SetValidValue throw a ConstraintException
            ' after ReportPropertyChanging has already fired but before the field or
            ' ReportPropertyChanged is touched.
            Me._Descripcion = StructuralObject.SetValidValue(value, true, "Descripcion")
            Me.ReportPropertyChanged("Descripcion")
        End Set
    End Property
    Private _Descripcion As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property idUsuarioRevisor() As Nullable(Of Integer)
        Get
            Return Me._idUsuarioRevisor
        End Get
        Set
            Me.ReportPropertyChanging("idUsuarioRevisor")
            ' For Nullable(Of Integer), SetValidValue returns the value unchanged, Nothing
            ' included; the null check only happens in the String overload with the false flag.
            Me._idUsuarioRevisor = StructuralObject.SetValidValue(value, "idUsuarioRevisor")
            Me.ReportPropertyChanged("idUsuarioRevisor")
        End Set
    End Property
    Private _idUsuarioRevisor As Nullable(Of Integer)
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property FechaEmision() As Date
        Get
            Return Me._FechaEmision
        End Get
        Set
            Me.ReportPropertyChanging("FechaEmision")
            ' FechaEmision is a plain Date, so an instance built with New rather than the factory
            ' keeps the Date type's default value until something assigns it.
            Me._FechaEmision = StructuralObject.SetValidValue(value, "FechaEmision")
            Me.ReportPropertyChanged("FechaEmision")
        End Set
    End Property
    Private _FechaEmision As Date
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property FechaRevision() As Nullable(Of Date)
        Get
            Return Me._FechaRevision
        End Get
        Set
            Me.ReportPropertyChanging("FechaRevision")
            Me._FechaRevision = StructuralObject.SetValidValue(value, "FechaRevision")
            Me.ReportPropertyChanged("FechaRevision")
        End Set
    End Property
    Private _FechaRevision As Nullable(Of Date)
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property FechaModificacion() As Nullable(Of Date)
        Get
            Return Me._FechaModificacion
        End Get
        Set
            Me.ReportPropertyChanging("FechaModificacion")
            Me._FechaModificacion = StructuralObject.SetValidValue(value, "FechaModificacion")
            Me.ReportPropertyChanged("FechaModificacion")
        End Set
    End Property
    Private _FechaModificacion As Nullable(Of Date)
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property idTipo() As Integer
        Get
            Return Me._idTipo
        End Get
        Set
            Me.ReportPropertyChanging("idTipo")
            Me._idTipo = StructuralObject.SetValidValue(value, "idTipo")
            Me.ReportPropertyChanged("idTipo")
        End Set
    End Property
    Private _idTipo As Integer
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property idEstado() As Integer
        Get
            Return Me._idEstado
        End Get
        Set
            Me.ReportPropertyChanging("idEstado")
            Me._idEstado = StructuralObject.SetValidValue(value, "idEstado")
            Me.ReportPropertyChanged("idEstado")
        End Set
    End Property
    Private _idEstado As Integer
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property idFichero() As Integer
        Get
            Return Me._idFichero
        End Get
        Set
            Me.ReportPropertyChanging("idFichero")
            Me._idFichero = StructuralObject.SetValidValue(value, "idFichero")
            Me.ReportPropertyChanged("idFichero")
        End Set
    End Property
    Private _idFichero As Integer
    
    ''' <summary>
    ''' Navigation over the DocumentosVarios_estado association. Reading and writing go through the
    ''' reference's Value, so assigning another enumeraciones object relinks the document and
    ''' assigning Nothing drops the link. XmlIgnore and SoapIgnore leave it out of XML and SOAP
    ''' output, while DataMember keeps it for the data-contract serializer.
    ''' </summary>
    <XmlIgnoreAttribute(),  _
     SoapIgnoreAttribute(),  _
     DataMemberAttribute(),  _
     EdmRelationshipNavigationPropertyAttribute("gestionseltefenModel", "DocumentosVarios_estado", "enumeraciones")>  _
    Public Property enumeraciones() As enumeraciones
        Get
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of enumeraciones)("gestionseltefenModel.DocumentosVarios_estado", "enumeraciones").Value
        End Get
        Set
            CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of enumeraciones)("gestionseltefenModel.DocumentosVarios_estado", "enumeraciones").Value = value
        End Set
    End Property
    
    ''' <summary>
    ''' Exposes the EntityReference itself, which is where Load and the related key live;
    ''' Browsable(false) keeps it out of designers and property grids.
    ''' </summary>
    <BrowsableAttribute(false),  _
     DataMemberAttribute()>  _
    Public Property enumeracionesReference() As EntityReference(Of enumeraciones)
        Get
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of enumeraciones)("gestionseltefenModel.DocumentosVarios_estado", "enumeraciones")
        End Get
        Set
            ' Nothing is ignored and the current reference stays. A non-null value goes to
            ' InitializeRelatedReference, the path a deserialized reference takes to be attached
            ' to this entity; to point at a different row, set enumeraciones instead.
            If (value Is Nothing)=false Then
                CType(Me,IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of enumeraciones)("gestionseltefenModel.DocumentosVarios_estado", "enumeraciones", value)
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Navigation over DocumentosVarios_ficheros to the related ficheros entity. It follows the
    ''' same Value read and write pattern, with the association and the role passed as separate
    ''' strings.
    ''' </summary>
    <XmlIgnoreAttribute(),  _
     SoapIgnoreAttribute(),  _
     DataMemberAttribute(),  _
     EdmRelationshipNavigationPropertyAttribute("gestionseltefenModel", "DocumentosVarios_ficheros", "ficheros")>  _
    Public Property ficheros() As ficheros
        Get
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of ficheros)("gestionseltefenModel.DocumentosVarios_ficheros", "ficheros").Value
        End Get
        Set
            CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of ficheros)("gestionseltefenModel.DocumentosVarios_ficheros", "ficheros").Value = value
        End Set
    End Property
    
    <BrowsableAttribute(false),  _
     DataMemberAttribute()>  _
    Public Property ficherosReference() As EntityReference(Of ficheros)
        Get
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of ficheros)("gestionseltefenModel.DocumentosVarios_ficheros", "ficheros")
        End Get
        Set
            If (value Is Nothing)=false Then
                CType(Me,IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of ficheros)("gestionseltefenModel.DocumentosVarios_ficheros", "ficheros", value)
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Second navigation to enumeraciones. It differs from the first only by the association string
    ''' DocumentosVarios_tipo, so the two properties can hold different rows of the same type.
    ''' Swapping the strings in either property would swap which link it edits.
    ''' </summary>
    <XmlIgnoreAttribute(),  _
     SoapIgnoreAttribute(),  _
     DataMemberAttribute(),  _
     EdmRelationshipNavigationPropertyAttribute("gestionseltefenModel", "DocumentosVarios_tipo", "enumeraciones")>  _
    Public Property enumeraciones1() As enumeraciones
        Get
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of enumeraciones)("gestionseltefenModel.DocumentosVarios_tipo", "enumeraciones").Value
        End Get
        Set
            CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of enumeraciones)("gestionseltefenModel.DocumentosVarios_tipo", "enumeraciones").Value = value
        End Set
    End Property
    
    ''' <summary>
    ''' The reference for the DocumentosVarios_tipo link; the property name carries no meaning
    ''' beyond telling it apart from enumeracionesReference.
    ''' </summary>
    <BrowsableAttribute(false),  _
     DataMemberAttribute()>  _
    Public Property enumeraciones1Reference() As EntityReference(Of enumeraciones)
        Get
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of enumeraciones)("gestionseltefenModel.DocumentosVarios_tipo", "enumeraciones")
        End Get
        Set
            If (value Is Nothing)=false Then
                CType(Me,IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of enumeraciones)("gestionseltefenModel.DocumentosVarios_tipo", "enumeraciones", value)
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Navigation over DocumentosVarios_usuario; assigning Nothing here clears the link to usuarios
    ''' without touching any scalar property.
    ''' </summary>
    <XmlIgnoreAttribute(),  _
     SoapIgnoreAttribute(),  _
     DataMemberAttribute(),  _
     EdmRelationshipNavigationPropertyAttribute("gestionseltefenModel", "DocumentosVarios_usuario", "usuarios")>  _
    Public Property usuarios() As usuarios
        Get
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of usuarios)("gestionseltefenModel.DocumentosVarios_usuario", "usuarios").Value
        End Get
        Set
            CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of usuarios)("gestionseltefenModel.DocumentosVarios_usuario", "usuarios").Value = value
        End Set
    End Property
    
    <BrowsableAttribute(false),  _
     DataMemberAttribute()>  _
    Public Property usuariosReference() As EntityReference(Of usuarios)
        Get
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of usuarios)("gestionseltefenModel.DocumentosVarios_usuario", "usuarios")
        End Get
        Set
            If (value Is Nothing)=false Then
                CType(Me,IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of usuarios)("gestionseltefenModel.DocumentosVarios_usuario", "usuarios", value)
            End If
        End Set
    End Property
    
End Class
