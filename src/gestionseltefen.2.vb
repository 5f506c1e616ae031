' Defines three Entity Framework entity classes in the gestionseltefenModel model. The first links
' an idFichero to an idCorreo. The second stores a Configuracion byte array with a Codigo and a
' Descripcion. The third holds a date, free-text fields, several nullable ids and four navigation
' references. Each class derives from EntityObject and keeps its values in private fields. Every
' property write goes through ReportPropertyChanging, then StructuralObject.SetValidValue, then
' ReportPropertyChanged, so an owning object context sees the change. Related entities are not
' stored in fields: navigation properties look them up through the RelationshipManager by
' association name and role, and they resolve only what the context has loaded or attached.
Option Strict On
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization
Imports System.Xml.Serialization


''' <summary>
''' The EdmEntityType attribute binds this class to the ficherosadjuntos type in
''' gestionseltefenModel, so the namespace and name must match the conceptual model for the context
''' to map it. IsReference:=true makes the data contract serializer write each instance once and
''' refer back to it afterwards. Entities reached through several navigation properties are
''' therefore not duplicated.
''' </summary>
<Serializable(),  _
 System.Data.Entity.Core.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName:="gestionseltefenModel", Name:="ficherosadjuntos"),  _
 DataContract(IsReference:=true)>  _
Public Class ficherosadjuntos
    Inherits System.Data.Entity.Core.Objects.DataClasses.EntityObject
    
    #Region "Constructores de objetos primitivos"
    
    '''<summary>
    '''Crear un nuevo objeto ficherosadjuntos.
    '''</summary>
    '''<param name="idFicheroAdjunto">Valor inicial de la propiedad idFicheroAdjunto.</param>
    '''<param name="idFichero">Valor inicial de la propiedad idFichero.</param>
    '''<param name="idCorreo">Valor inicial de la propiedad idCorreo.</param>
    Public Shared Function Createficherosadjuntos(ByVal idFicheroAdjunto As Integer, ByVal idFichero As Integer, ByVal idCorreo As Integer) As ficherosadjuntos
        ' Builds a detached entity with all three required integer columns set. For example,
        ' Createficherosadjuntos(5, 12, 40) yields key 5, idFichero 12 and idCorreo 40. The
        ' correos and ficheros navigation properties stay unset until they are assigned or the
        ' entity is attached and loaded.
        Dim ficherosadjuntos As New ficherosadjuntos()
        ficherosadjuntos.idFicheroAdjunto = idFicheroAdjunto
        ficherosadjuntos.idFichero = idFichero
        ficherosadjuntos.idCorreo = idCorreo
        Return ficherosadjuntos
    End Function
    
    #End Region
    
    #Region "Propiedades primitivas"
    
    ''' <summary>
    ''' Entity key of the row; EntityKeyProperty:=true means the context identifies and tracks the
    ''' entity by this value, and IsNullable:=false means it is always present.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property idFicheroAdjunto() As Integer
        Get
            Return Me._idFicheroAdjunto
        End Get
        Set
            ' The equality guard keeps a reassignment of the same key from raising change
            ' notifications. Only a real change goes through the changing/changed pair.
            If (Me._idFicheroAdjunto <> value) Then
                Me.ReportPropertyChanging("idFicheroAdjunto")
                Me._idFicheroAdjunto = StructuralObject.SetValidValue(value, "idFicheroAdjunto")
                Me.ReportPropertyChanged("idFicheroAdjunto")
            End If
        End Set
    End Property
    Private _idFicheroAdjunto As Integer
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property idFichero() As Integer
        Get
            Return Me._idFichero
        End Get
        Set
            ' Unlike the key, this setter has no equality guard. Every assignment, even of the
            ' same number, raises both notifications.
            Me.ReportPropertyChanging("idFichero")
            Me._idFichero = StructuralObject.SetValidValue(value, "idFichero")
            Me.ReportPropertyChanged("idFichero")
        End Set
    End Property
    Private _idFichero As Integer
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property idCorreo() As Integer
        Get
            Return Me._idCorreo
        End Get
        Set
            ' Same unguarded pattern as idFichero. Because the column is non-nullable,
            ' SetValidValue just stores the integer.
            Me.ReportPropertyChanging("idCorreo")
            Me._idCorreo = StructuralObject.SetValidValue(value, "idCorreo")
            Me.ReportPropertyChanged("idCorreo")
        End Set
    End Property
    Private _idCorreo As Integer
    
    #End Region
    
    #Region "Propiedades de navegación"
    
    ''' <summary>
    ''' XmlIgnore and SoapIgnore keep the related correos out of XML and SOAP output. DataMember
    ''' still includes it for the data contract serializer.
    ''' </summary>
    <XmlIgnoreAttribute(),  _
     SoapIgnoreAttribute(),  _
     DataMemberAttribute(),  _
     EdmRelationshipNavigationPropertyAttribute("gestionseltefenModel", "ficherosadjuntos_correos", "correos")>  _
    Public Property correos() As correos
        Get
            ' Reads the related correos through the ficherosadjuntos_correos association. Value is
            ' Nothing when that entity has not been loaded or attached, so callers must load
            ' correosReference or include it in the query first.
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of correos)("gestionseltefenModel.ficherosadjuntos_correos", "correos").Value
        End Get
        Set
            ' Assigning here changes the relationship itself rather than any scalar field of this
            ' class. Assigning Nothing clears the link.
            CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of correos)("gestionseltefenModel.ficherosadjuntos_correos", "correos").Value = value
        End Set
    End Property
    
    ''' <summary>
    ''' Exposes the EntityReference object itself, so callers can load it or inspect whether it is
    ''' loaded. Browsable(false) hides it from designers, while DataMember keeps it serializable.
    ''' </summary>
    <BrowsableAttribute(false),  _
     DataMemberAttribute()>  _
    Public Property correosReference() As System.Data.Entity.Core.Objects.DataClasses.EntityReference(Of correos)
        Get
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of correos)("gestionseltefenModel.ficherosadjuntos_correos", "correos")
        End Get
        Set
            ' A Nothing value is ignored rather than passed on, so a deserializer or caller that
            ' supplies no reference leaves the current one in place. Only a non-null reference is
            ' installed through InitializeRelatedReference.
            If (Not (value) Is Nothing) Then
                CType(Me,IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of correos)("gestionseltefenModel.ficherosadjuntos_correos", "correos", value)
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Same pattern for the ficheros side. The association and role strings here must stay
    ''' identical to those in ficherosReference and in the model, because a mismatch only fails at
    ''' run time when the property is used.
    ''' </summary>
    <XmlIgnoreAttribute(),  _
     SoapIgnoreAttribute(),  _
     DataMemberAttribute(),  _
     EdmRelationshipNavigationPropertyAttribute("gestionseltefenModel", "ficherosadjuntos_ficheros", "ficheros")>  _
    Public Property ficheros() As ficheros
        Get
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of ficheros)("gestionseltefenModel.ficherosadjuntos_ficheros", "ficheros").Value
        End Get
        Set
            CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of ficheros)("gestionseltefenModel.ficherosadjuntos_ficheros", "ficheros").Value = value
        End Set
    End Property
    
    <BrowsableAttribute(false),  _
     DataMemberAttribute()>  _
    Public Property ficherosReference() As System.Data.Entity.Core.Objects.DataClasses.EntityReference(Of ficheros)
        Get
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of ficheros)("gestionseltefenModel.ficherosadjuntos_ficheros", "ficheros")
        End Get
        Set
            If (Not (value) Is Nothing) Then
                CType(Me,IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of ficheros)("gestionseltefenModel.ficherosadjuntos_ficheros", "ficheros", value)
            End If
        End Set
    End Property
    
    #End Region
    
End Class

''' <summary>
''' Entity mapped to ficherosconfiguracion. Apart from its key every column is nullable. It has no
''' navigation properties, so idUsuario is only a plain nullable number with nothing here resolving
''' it to another entity.
''' </summary>
<Serializable(),  _
 System.Data.Entity.Core.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName:="gestionseltefenModel", Name:="ficherosconfiguracion"),  _
 DataContract(IsReference:=true)>  _
Public Class ficherosconfiguracion
    Inherits System.Data.Entity.Core.Objects.DataClasses.EntityObject
    
    #Region "Constructores de objetos primitivos"
    
    '''<summary>
    '''Crear un nuevo objeto ficherosconfiguracion.
    '''</summary>
    '''<param name="idFicheroConfiguracion">Valor inicial de la propiedad idFicheroConfiguracion.</param>
    Public Shared Function Createficherosconfiguracion(ByVal idFicheroConfiguracion As Integer) As ficherosconfiguracion
        ' Only the key is required. For example, Createficherosconfiguracion(3) gives key 3, with
        ' idUsuario, Codigo, Configuracion and Descripcion all left as Nothing.
        Dim ficherosconfiguracion As New ficherosconfiguracion()
        ficherosconfiguracion.idFicheroConfiguracion = idFicheroConfiguracion
        Return ficherosconfiguracion
    End Function
    
    #End Region
    
    #Region "Propiedades primitivas"
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property idFicheroConfiguracion() As Integer
        Get
            Return Me._idFicheroConfiguracion
        End Get
        Set
            ' Same key guard as in ficherosadjuntos: assigning the current value skips both
            ' notifications.
            If (Me._idFicheroConfiguracion <> value) Then
                Me.ReportPropertyChanging("idFicheroConfiguracion")
                Me._idFicheroConfiguracion = StructuralObject.SetValidValue(value, "idFicheroConfiguracion")
                Me.ReportPropertyChanged("idFicheroConfiguracion")
            End If
        End Set
    End Property
    Private _idFicheroConfiguracion As Integer
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property idUsuario() As Nullable(Of Integer)
        Get
            Return Me._idUsuario
        End Get
        Set
            Me.ReportPropertyChanging("idUsuario")
            ' SetValidValue on a Nullable(Of Integer) passes Nothing through, so clearing
            ' idUsuario is accepted and notified like any other change.
            Me._idUsuario = StructuralObject.SetValidValue(value, "idUsuario")
            Me.ReportPropertyChanged("idUsuario")
        End Set
    End Property
    Private _idUsuario As Nullable(Of Integer)
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property Codigo() As String
        Get
            Return Me._Codigo
        End Get
        Set
            Me.ReportPropertyChanging("Codigo")
            ' The true argument declares the string nullable, so SetValidValue accepts Nothing
            ' here; with false it would throw on Nothing instead.
            Me._Codigo = StructuralObject.SetValidValue(value, true, "Codigo")
            Me.ReportPropertyChanged("Codigo")
        End Set
    End Property
    Private _Codigo As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property Configuracion() As Byte()
        Get
            ' The getter returns the array through GetValidValue rather than the raw field,
            ' mirroring how the setter stores it through SetValidValue. A field holding Nothing
            ' comes back as Nothing.
            Return StructuralObject.GetValidValue(Me._Configuracion)
        End Get
        Set
            Me.ReportPropertyChanging("Configuracion")
            ' Nullable binary column: the true argument lets Nothing be stored, which clears the
            ' payload.
            Me._Configuracion = StructuralObject.SetValidValue(value, true, "Configuracion")
            Me.ReportPropertyChanged("Configuracion")
        End Set
    End Property
    Private _Configuracion As Byte()
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property Descripcion() As String
        Get
            Return Me._Descripcion
        End Get
        Set
            Me.ReportPropertyChanging("Descripcion")
            Me._Descripcion = StructuralObject.SetValidValue(value, true, "Descripcion")
            Me.ReportPropertyChanged("Descripcion")
        End Set
    End Property
    Private _Descripcion As String
    
    #End Region
    
End Class

''' <summary>
''' Entity mapped to gestionespolizasagrario. Besides the key, only ContieneErrores is required. It
''' also carries four navigation references (enumeraciones, gestionesvarias, polizasagrario and
''' usuarios) alongside nullable id columns such as idTipo, idGestionVarias, idPoliza and idUsuario.
''' </summary>
<Serializable(),  _
 System.Data.Entity.Core.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName:="gestionseltefenModel", Name:="gestionespolizasagrario"),  _
 DataContract(IsReference:=true)>  _
Public Class gestionespolizasagrario
    Inherits System.Data.Entity.Core.Objects.DataClasses.EntityObject
    
    #Region "Constructores de objetos primitivos"
    
    '''<summary>
    '''Crear un nuevo objeto gestionespolizasagrario.
    '''</summary>
    '''<param name="idGestionPoliza">Valor inicial de la propiedad idGestionPoliza.</param>
    '''<param name="contieneErrores">Valor inicial de la propiedad ContieneErrores.</param>
    Public Shared Function Creategestionespolizasagrario(ByVal idGestionPoliza As Integer, ByVal contieneErrores As Boolean) As gestionespolizasagrario
        ' Fills the two non-nullable columns. For example, Creategestionespolizasagrario(7, False)
        ' gives key 7 and ContieneErrores False, and leaves Fecha, the three text fields and every
        ' nullable id as Nothing.
        Dim gestionespolizasagrario As New gestionespolizasagrario()
        gestionespolizasagrario.idGestionPoliza = idGestionPoliza
        gestionespolizasagrario.ContieneErrores = contieneErrores
        Return gestionespolizasagrario
    End Function
    
    #End Region
    
    #Region "Propiedades primitivas"
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property idGestionPoliza() As Integer
        Get
            Return Me._idGestionPoliza
        End Get
        Set
            ' The equality guard means only a different key raises the changing/changed
            ' notifications.
            If (Me._idGestionPoliza <> value) Then
                Me.ReportPropertyChanging("idGestionPoliza")
                Me._idGestionPoliza = StructuralObject.SetValidValue(value, "idGestionPoliza")
                Me.ReportPropertyChanged("idGestionPoliza")
            End If
        End Set
    End Property
    Private _idGestionPoliza As Integer
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property Fecha() As Nullable(Of Date)
        Get
            Return Me._Fecha
        End Get
        Set
            ' Nothing is a valid Fecha; SetValidValue passes the nullable date through unchanged.
            Me.ReportPropertyChanging("Fecha")
            Me._Fecha = StructuralObject.SetValidValue(value, "Fecha")
            Me.ReportPropertyChanged("Fecha")
        End Set
    End Property
    Private _Fecha As Nullable(Of Date)
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property GestionesRealizadas() As String
        Get
            Return Me._GestionesRealizadas
        End Get
        Set
            Me.ReportPropertyChanging("GestionesRealizadas")
            ' Nullable text column: the true argument lets Nothing be stored. Like the other
            ' setters, this one notifies on every assignment.
            Me._GestionesRealizadas = StructuralObject.SetValidValue(value, true, "GestionesRealizadas")
            Me.ReportPropertyChanged("GestionesRealizadas")
        End Set
    End Property
    Private _GestionesRealizadas As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property idUsuario() As Nullable(Of Integer)
        Get
            Return Me._idUsuario
        End Get
        Set
            Me.ReportPropertyChanging("idUsuario")
            Me._idUsuario = StructuralObject.SetValidValue(value, "idUsuario")
            Me.ReportPropertyChanged("idUsuario")
        End Set
    End Property
    Private _idUsuario As Nullable(Of Integer)
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property Observaciones() As String
        Get
            Return Me._Observaciones
        End Get
        Set
            Me.ReportPropertyChanging("Observaciones")
            ' Same nullable-string handling as GestionesRealizadas.
            Me._Observaciones = StructuralObject.SetValidValue(value, true, "Observaciones")
            Me.ReportPropertyChanged("Observaciones")
        End Set
    End Property
    Private _Observaciones As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property idPoliza() As Nullable(Of Integer)
        Get
            Return Me._idPoliza
        End Get
        Set
            Me.ReportPropertyChanging("idPoliza")
            Me._idPoliza = StructuralObject.SetValidValue(value, "idPoliza")
            Me.ReportPropertyChanged("idPoliza")
        End Set
    End Property
    Private _idPoliza As Nullable(Of Integer)
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property idTipo() As Nullable(Of Integer)
        Get
            Return Me._idTipo
        End Get
        Set
            Me.ReportPropertyChanging("idTipo")
            Me._idTipo = StructuralObject.SetValidValue(value, "idTipo")
            Me.ReportPropertyChanged("idTipo")
        End Set
    End Property
    Private _idTipo As Nullable(Of Integer)
    
    ''' <summary>
    ''' This is the only required non-key column. As a Boolean it defaults to False on a new
    ''' instance, so an entity built without the Create function still has a value for it.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property ContieneErrores() As Boolean
        Get
            Return Me._ContieneErrores
        End Get
        Set
            Me.ReportPropertyChanging("ContieneErrores")
            Me._ContieneErrores = StructuralObject.SetValidValue(value, "ContieneErrores")
            Me.ReportPropertyChanged("ContieneErrores")
        End Set
    End Property
    Private _ContieneErrores As Boolean
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property idGestionVarias() As Nullable(Of Integer)
        Get
            Return Me._idGestionVarias
        End Get
        Set
            ' Nullable id stored as given. It is kept separately from the gestionesvarias
            ' navigation property below, so setting one does not change the other in this code.
            Me.ReportPropertyChanging("idGestionVarias")
            Me._idGestionVarias = StructuralObject.SetValidValue(value, "idGestionVarias")
            Me.ReportPropertyChanged("idGestionVarias")
        End Set
    End Property
    Private _idGestionVarias As Nullable(Of Integer)
    
    #End Region
    
    #Region "Propiedades de navegación"
    
    ''' <summary>
    ''' The association is named gestionespolizasagrario_01_tipos while the role and type are
    ''' enumeraciones. The lookup uses the association name, so that string, not the type name, must
    ''' match the model.
    ''' </summary>
    <XmlIgnoreAttribute(),  _
     SoapIgnoreAttribute(),  _
     DataMemberAttribute(),  _
     EdmRelationshipNavigationPropertyAttribute("gestionseltefenModel", "gestionespolizasagrario_01_tipos", "enumeraciones")>  _
    Public Property enumeraciones() As enumeraciones
        Get
            ' Value is Nothing until the related enumeraciones is loaded or attached.
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of enumeraciones)("gestionseltefenModel.gestionespolizasagrario_01_tipos", "enumeraciones").Value
        End Get
        Set
            CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of enumeraciones)("gestionseltefenModel.gestionespolizasagrario_01_tipos", "enumeraciones").Value = value
        End Set
    End Property
    
    <BrowsableAttribute(false),  _
     DataMemberAttribute()>  _
    Public Property enumeracionesReference() As System.Data.Entity.Core.Objects.DataClasses.EntityReference(Of enumeraciones)
        Get
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of enumeraciones)("gestionseltefenModel.gestionespolizasagrario_01_tipos", "enumeraciones")
        End Get
        Set
            ' A Nothing value leaves the existing reference untouched; only a real reference is
            ' initialized.
            If (Not (value) Is Nothing) Then
                CType(Me,IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of enumeraciones)("gestionseltefenModel.gestionespolizasagrario_01_tipos", "enumeraciones", value)
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Relationship to gestionesvarias through its own association, read and written the same way
    ''' as the other navigation properties.
    ''' </summary>
    <XmlIgnoreAttribute(),  _
     SoapIgnoreAttribute(),  _
     DataMemberAttribute(),  _
     EdmRelationshipNavigationPropertyAttribute("gestionseltefenModel", "gestionespolizasagrario_gestionesvarias", "gestionesvarias")>  _
    Public Property gestionesvarias() As gestionesvarias
        Get
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of gestionesvarias)("gestionseltefenModel.gestionespolizasagrario_gestionesvarias", "gestionesvarias").Value
        End Get
        Set
            CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of gestionesvarias)("gestionseltefenModel.gestionespolizasagrario_gestionesvarias", "gestionesvarias").Value = value
        End Set
    End Property
    
    <BrowsableAttribute(false),  _
     DataMemberAttribute()>  _
    Public Property gestionesvariasReference() As System.Data.Entity.Core.Objects.DataClasses.EntityReference(Of gestionesvarias)
        Get
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of gestionesvarias)("gestionseltefenModel.gestionespolizasagrario_gestionesvarias", "gestionesvarias")
        End Get
        Set
            ' Same null guard: only a non-null reference is installed.
            If (Not (value) Is Nothing) Then
                CType(Me,IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of gestionesvarias)("gestionseltefenModel.gestionespolizasagrario_gestionesvarias", "gestionesvarias", value)
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Relationship to polizasagrario. The getter yields Nothing unless the related entity is
    ''' loaded or attached.
    ''' </summary>
    <XmlIgnoreAttribute(),  _
     SoapIgnoreAttribute(),  _
     DataMemberAttribute(),  _
     EdmRelationshipNavigationPropertyAttribute("gestionseltefenModel", "gestionespolizasagrario_polizasagrario", "polizasagrario")>  _
    Public Property polizasagrario() As polizasagrario
        Get
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of polizasagrario)("gestionseltefenModel.gestionespolizasagrario_polizasagrario", "polizasagrario").Value
        End Get
        Set
            CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of polizasagrario)("gestionseltefenModel.gestionespolizasagrario_polizasagrario", "polizasagrario").Value = value
        End Set
    End Property
    
    <BrowsableAttribute(false),  _
     DataMemberAttribute()>  _
    Public Property polizasagrarioReference() As System.Data.Entity.Core.Objects.DataClasses.EntityReference(Of polizasagrario)
        Get
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of polizasagrario)("gestionseltefenModel.gestionespolizasagrario_polizasagrario", "polizasagrario")
        End Get
        Set
            ' Ignores Nothing and initializes only a supplied reference.
            If (Not (value) Is Nothing) Then
                CType(Me,IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of polizasagrario)("gestionseltefenModel.gestionespolizasagrario_polizasagrario", "polizasagrario", value)
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Relationship to usuarios. Like the others, it is excluded from XML and SOAP output but kept
    ''' as a data contract member.
    ''' </summary>
    <XmlIgnoreAttribute(),  _
     SoapIgnoreAttribute(),  _
     DataMemberAttribute(),  _
     EdmRelationshipNavigationPropertyAttribute("gestionseltefenModel", "gestionespolizasagrario_usuarios", "usuarios")>  _
    Public Property usuarios() As usuarios
        Get
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of usuarios)("gestionseltefenModel.gestionespolizasagrario_usuarios", "usuarios").Value
        End Get
        Set
            CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of usuarios)("gestionseltefenModel.gestionespolizasagrario_usuarios", "usuarios").Value = value
        End Set
    End Property
    
    <BrowsableAttribute(false),  _
     DataMemberAttribute()>  _
    Public Property usuariosReference() As System.Data.Entity.Core.Objects.DataClasses.EntityReference(Of usuarios)
        Get
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of usuarios)("gestionseltefenModel.gestionespolizasagrario_usuarios", "usuarios")
        End Get
        Set
            ' The null guard keeps an absent reference from replacing the current one.
            If (Not (value) Is Nothing) Then
                CType(Me,IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of usuarios)("gestionseltefenModel.gestionespolizasagrario_usuarios", "usuarios", value)
            End If
        End Set
    End Property
    
    #End Region
    
End Class
