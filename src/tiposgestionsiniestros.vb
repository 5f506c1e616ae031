' An Entity Framework entity mapped by its EdmEntityTypeAttribute to the tiposgestionsiniestros
' type of the gestionseltefenModel model. It holds an Int32 key, three text fields, three nullable
' Int32 fields and a Boolean, plus a computed display string. Each scalar setter runs the same
' sequence: a partial Changing hook, ReportPropertyChanging, StructuralObject.SetValidValue,
' ReportPropertyChanged and then a partial Changed hook. That sequence lets the owning context's
' change tracker see edits made through these setters. Navigation properties have no fields of
' their own; they ask the entity's RelationshipManager for the reference or collection named by a
' relationship and role, so related data lives in that manager.
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.ComponentModel.DataAnnotations
Imports System.ComponentModel.DataAnnotations.Schema
Imports System.Data.Entity.Core.Objects
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization
Imports System.Xml.Serialization


#Region "modelo gestionseltefenModel"
'''<summary>
'''No Metadata Documentation available.
'''</summary>
<EdmEntityTypeAttribute(NamespaceName:="gestionseltefenModel", Name:="tiposgestionsiniestros"), _
 Serializable(), _
 System.Runtime.Serialization.DataContractAttribute(IsReference:=True)> _
Partial Public Class tiposgestionsiniestros
    Inherits EntityObject

    ''' <summary>
    ''' Computed on every read and carries no EdmScalarPropertyAttribute, so the model does not map
    ''' it to stored data.
    ''' </summary>
    Public ReadOnly Property DescripcionDetallada() As String
        Get
            ' rVal is an Object, so the concatenations below depend on late-bound conversion to
            ' String.
            Dim rVal As Object
            ' The & operator treats a Nothing Descripcion or Codigo as empty text. Example:
            ' Descripcion "Alta" and Codigo "A1" give "Alta *A1 * ", and the trailing space is
            ' kept.
            rVal = Descripcion & " *" & Me.Codigo & " * "

            ' The destination is appended only when idDestinatario has a value. It is read through
            ' enumeraciones1, so that related entity must be present in its reference whenever the
            ' id is set.
            If Me.idDestinatario.HasValue Then
                ' Continuing the example, a destination description of "Taller" yields "Alta *A1 *
                ' (DESTINATARIO: Taller)".
                rVal = rVal & "(DESTINATARIO: " & Me.enumeraciones1.Descripcion & ")"
            End If

            ' The Object result is converted to String as the property returns it.
            Return rVal

        End Get
    End Property

    '''<summary>
    '''Create a new tiposgestionsiniestros object.
    '''</summary>
    '''<param name="idTipoGestionSiniestro">Initial value of the idTipoGestionSiniestro property.</param>
    '''<param name="tienePlantilla">Initial value of the TienePlantilla property.</param>
    Public Shared Function Createtiposgestionsiniestros(ByVal idTipoGestionSiniestro As Global.System.Int32, ByVal tienePlantilla As Global.System.Boolean) As tiposgestionsiniestros
        ' The factory sets only the two properties the model declares non-nullable. Every other
        ' property keeps its default, and the new object is not added to any context by this code.
        Dim tiposgestionsiniestros As New tiposgestionsiniestros()
        tiposgestionsiniestros.idTipoGestionSiniestro = idTipoGestionSiniestro
        tiposgestionsiniestros.TienePlantilla = tienePlantilla
        Return tiposgestionsiniestros
    End Function

    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False), _
     DataMemberAttribute()> _
    Public Property idTipoGestionSiniestro() As Int32
        Get
            Return _idTipoGestionSiniestro
        End Get
        Set(ByVal value As Int32)
            ' Unlike the other scalar setters, the key setter does nothing when the value is
            ' unchanged, so assigning the same key raises no hooks or notifications.
            If _idTipoGestionSiniestro <> value Then
                ' The Changing hook receives the new value while the field still holds the old
                ' one.
                OnidTipoGestionSiniestroChanging(value)
                ' The change tracker is notified before the field changes and again after it, so
                ' the tracker sees the old value first and the new one second. Moving the
                ' assignment outside this pair would hide the edit from tracking.
                ReportPropertyChanging("idTipoGestionSiniestro")
                ' For a non-nullable Int32, SetValidValue hands the value straight back.
                _idTipoGestionSiniestro = StructuralObject.SetValidValue(value, "idTipoGestionSiniestro")
                ReportPropertyChanged("idTipoGestionSiniestro")
                OnidTipoGestionSiniestroChanged()
            End If
        End Set
    End Property
    ''' <summary>
    ''' Backing field for the key; it is 0 until assigned. The partial subs below are optional
    ''' extension points, and VB drops calls to any partial sub that has no implementation.
    ''' </summary>
    Private _idTipoGestionSiniestro As Int32
    Private Partial Sub OnidTipoGestionSiniestroChanging(ByVal value As Int32)
    End Sub
    Private Partial Sub OnidTipoGestionSiniestroChanged()
    End Sub

    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), _
     DataMemberAttribute()> _
    Public Property Codigo() As String
        Get
            Return _Codigo
        End Get
        Set(ByVal value As String)
            ' There is no equality check here, so assigning the same text still runs both hooks
            ' and both notifications.
            OnCodigoChanging(value)
            ReportPropertyChanging("Codigo")
            ' The True argument lets SetValidValue accept Nothing, matching IsNullable:=True on
            ' this property's attribute.
            _Codigo = StructuralObject.SetValidValue(value, True, "Codigo")
            ReportPropertyChanged("Codigo")
            OnCodigoChanged()
        End Set
    End Property
    Private _Codigo As String
    Private Partial Sub OnCodigoChanging(ByVal value As String)
    End Sub
    Private Partial Sub OnCodigoChanged()
    End Sub

    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), _
     DataMemberAttribute()> _
    Public Property Descripcion() As String
        Get
            Return _Descripcion
        End Get
        Set(ByVal value As String)
            OnDescripcionChanging(value)
            ReportPropertyChanging("Descripcion")
            ' Same nullable string rule as Codigo: Nothing is stored as is.
            _Descripcion = StructuralObject.SetValidValue(value, True, "Descripcion")
            ReportPropertyChanged("Descripcion")
            OnDescripcionChanged()
        End Set
    End Property
    Private _Descripcion As String
    Private Partial Sub OnDescripcionChanging(ByVal value As String)
    End Sub
    Private Partial Sub OnDescripcionChanged()
    End Sub

    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), _
     DataMemberAttribute()> _
    Public Property idClase() As Global.System.Nullable(Of Int32)
        Get
            ' Returns Nothing when no class id is set.
            Return _idClase
        End Get
        Set(ByVal value As Global.System.Nullable(Of Int32))
            OnidClaseChanging(value)
            ReportPropertyChanging("idClase")
            ' The Nullable(Of Int32) overload accepts Nothing, so the id can be cleared.
            _idClase = StructuralObject.SetValidValue(value, "idClase")
            ReportPropertyChanged("idClase")
            OnidClaseChanged()
        End Set
    End Property
    Private _idClase As Global.System.Nullable(Of Int32)
    Private Partial Sub OnidClaseChanging(ByVal value As Global.System.Nullable(Of Int32))
    End Sub
    Private Partial Sub OnidClaseChanged()
    End Sub

    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), _
     DataMemberAttribute()> _
    Public Property idDestinatario() As Global.System.Nullable(Of Int32)
        Get
            Return _idDestinatario
        End Get
        Set(ByVal value As Global.System.Nullable(Of Int32))
            OnidDestinatarioChanging(value)
            ReportPropertyChanging("idDestinatario")
            ' DescripcionDetallada tests this value before it reads enumeraciones1.
            _idDestinatario = StructuralObject.SetValidValue(value, "idDestinatario")
            ReportPropertyChanged("idDestinatario")
            OnidDestinatarioChanged()
        End Set
    End Property
    Private _idDestinatario As Global.System.Nullable(Of Int32)
    Private Partial Sub OnidDestinatarioChanging(ByVal value As Global.System.Nullable(Of Int32))
    End Sub
    Private Partial Sub OnidDestinatarioChanged()
    End Sub

    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), _
     DataMemberAttribute()> _
    Public Property Observaciones() As String
        Get
            Return _Observaciones
        End Get
        Set(ByVal value As String)
            OnObservacionesChanging(value)
            ReportPropertyChanging("Observaciones")
            ' Nothing is accepted here, as with the other text properties.
            _Observaciones = StructuralObject.SetValidValue(value, True, "Observaciones")
            ReportPropertyChanged("Observaciones")
            OnObservacionesChanged()
        End Set
    End Property
    Private _Observaciones As String
    Private Partial Sub OnObservacionesChanging(ByVal value As String)
    End Sub
    Private Partial Sub OnObservacionesChanged()
    End Sub

    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), _
     DataMemberAttribute()> _
    Public Property idFichero() As Global.System.Nullable(Of Int32)
        Get
            Return _idFichero
        End Get
        Set(ByVal value As Global.System.Nullable(Of Int32))
            OnidFicheroChanging(value)
            ReportPropertyChanging("idFichero")
            ' Nothing is accepted, so the file id can be cleared independently of the ficheros
            ' reference below.
            _idFichero = StructuralObject.SetValidValue(value, "idFichero")
            ReportPropertyChanged("idFichero")
            OnidFicheroChanged()
        End Set
    End Property
    Private _idFichero As Global.System.Nullable(Of Int32)
    Private Partial Sub OnidFicheroChanging(ByVal value As Global.System.Nullable(Of Int32))
    End Sub
    Private Partial Sub OnidFicheroChanged()
    End Sub

    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False), _
     DataMemberAttribute()> _
    Public Property TienePlantilla() As Boolean
        Get
            ' Defaults to False unless it is set here or through the factory.
            Return _TienePlantilla
        End Get
        Set(ByVal value As Boolean)
            OnTienePlantillaChanging(value)
            ReportPropertyChanging("TienePlantilla")
            ' A Boolean cannot be Nothing, so SetValidValue has no null case to check.
            _TienePlantilla = StructuralObject.SetValidValue(value, "TienePlantilla")
            ReportPropertyChanged("TienePlantilla")
            OnTienePlantillaChanged()
        End Set
    End Property
    Private _TienePlantilla As Boolean
    Private Partial Sub OnTienePlantillaChanging(ByVal value As Boolean)
    End Sub
    Private Partial Sub OnTienePlantillaChanged()
    End Sub

    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <XmlIgnoreAttribute(), SoapIgnoreAttribute(), DataMemberAttribute(), EdmRelationshipNavigationPropertyAttribute("gestionseltefenModel", "tiposgestionsiniestros_clase", "enumeraciones")> _
    Public Property enumeraciones() As enumeraciones
        Get
            ' Value is the single related enumeraciones entity, or Nothing when the reference
            ' holds none. XmlIgnore and SoapIgnore keep this property out of XML and SOAP
            ' serialization, while DataMember keeps it in data-contract serialization.
            ' IsReference:=True on the class preserves shared and cyclic object references there.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of enumeraciones)("gestionseltefenModel.tiposgestionsiniestros_clase", "enumeraciones").Value
        End Get
        Set(ByVal value As enumeraciones)
            ' Assigning Value changes the relationship inside the manager, and assigning Nothing
            ' removes the related entity.
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of enumeraciones)("gestionseltefenModel.tiposgestionsiniestros_clase", "enumeraciones").Value = value
        End Set
    End Property
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <BrowsableAttribute(False), DataMemberAttribute()> _
    Public Property enumeracionesReference() As EntityReference(Of enumeraciones)
        Get
            ' Exposes the EntityReference object itself, which offers members such as Load and
            ' EntityKey. Browsable(False) hides it from designers.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of enumeraciones)("gestionseltefenModel.tiposgestionsiniestros_clase", "enumeraciones")
        End Get
        Set(ByVal value As EntityReference(Of enumeraciones))
            ' A Nothing assignment is ignored, so the existing reference remains in place.
            If Not value Is Nothing Then
                ' A non-null reference, such as one rebuilt during deserialization, is attached
                ' into this entity's relationships under the given relationship and role.
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of enumeraciones)("gestionseltefenModel.tiposgestionsiniestros_clase", "enumeraciones", value)
            End If
        End Set
    End Property

    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <XmlIgnoreAttribute(), SoapIgnoreAttribute(), DataMemberAttribute(), EdmRelationshipNavigationPropertyAttribute("gestionseltefenModel", "tiposgestionsiniestros_destinatarios", "enumeraciones")> _
    Public Property enumeraciones1() As enumeraciones
        Get
            ' A second navigation to the same enumeraciones type, told apart from enumeraciones
            ' only by the relationship name tiposgestionsiniestros_destinatarios. Swapping the two
            ' names would read or write the other role.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of enumeraciones)("gestionseltefenModel.tiposgestionsiniestros_destinatarios", "enumeraciones").Value
        End Get
        Set(ByVal value As enumeraciones)
            ' Writing here changes the destination link that DescripcionDetallada reads.
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of enumeraciones)("gestionseltefenModel.tiposgestionsiniestros_destinatarios", "enumeraciones").Value = value
        End Set
    End Property
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <BrowsableAttribute(False), DataMemberAttribute()> _
    Public Property enumeraciones1Reference() As EntityReference(Of enumeraciones)
        Get
            ' Uses the same destinatarios relationship name as enumeraciones1, so both properties
            ' share one reference.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of enumeraciones)("gestionseltefenModel.tiposgestionsiniestros_destinatarios", "enumeraciones")
        End Get
        Set(ByVal value As EntityReference(Of enumeraciones))
            ' Nothing is ignored here too, leaving the current destination reference untouched.
            If Not value Is Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of enumeraciones)("gestionseltefenModel.tiposgestionsiniestros_destinatarios", "enumeraciones", value)
            End If
        End Set
    End Property

    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <XmlIgnoreAttribute(), SoapIgnoreAttribute(), DataMemberAttribute(), EdmRelationshipNavigationPropertyAttribute("gestionseltefenModel", "tiposgestionsiniestros_ficheros", "ficheros")> _
    Public Property ficheros() As ficheros
        Get
            ' Returns the related ficheros entity through the tiposgestionsiniestros_ficheros
            ' relationship, or Nothing when none is present.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of ficheros)("gestionseltefenModel.tiposgestionsiniestros_ficheros", "ficheros").Value
        End Get
        Set(ByVal value As ficheros)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of ficheros)("gestionseltefenModel.tiposgestionsiniestros_ficheros", "ficheros").Value = value
        End Set
    End Property
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <BrowsableAttribute(False), DataMemberAttribute()> _
    Public Property ficherosReference() As EntityReference(Of ficheros)
        Get
            ' Gives access to the reference object for ficheros, for example to load it or read
            ' its key.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of ficheros)("gestionseltefenModel.tiposgestionsiniestros_ficheros", "ficheros")
        End Get
        Set(ByVal value As EntityReference(Of ficheros))
            If Not value Is Nothing Then
                ' Attaches a supplied reference object; a Nothing value never reaches this call.
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of ficheros)("gestionseltefenModel.tiposgestionsiniestros_ficheros", "ficheros", value)
            End If
        End Set
    End Property

    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <XmlIgnoreAttribute(), SoapIgnoreAttribute(), DataMemberAttribute(), EdmRelationshipNavigationPropertyAttribute("gestionseltefenModel", "gestionessiniestros_tiposgestionsiniestros", "gestionessiniestros")> _
    Public Property gestionessiniestros() As EntityCollection(Of gestionessiniestros)
        Get
            ' Many-side navigation that returns the collection object held by the relationship
            ' manager. Adding to it or removing from it changes which gestionessiniestros are
            ' related to this entity.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of gestionessiniestros)("gestionseltefenModel.gestionessiniestros_tiposgestionsiniestros", "gestionessiniestros")
        End Get
        Set(ByVal value As EntityCollection(Of gestionessiniestros))
            ' A Nothing collection is ignored, so the manager keeps its current collection.
            If Not value Is Nothing Then
                ' A non-null collection, such as a deserialized one, is attached under the
                ' gestionessiniestros_tiposgestionsiniestros relationship.
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of gestionessiniestros)("gestionseltefenModel.gestionessiniestros_tiposgestionsiniestros", "gestionessiniestros", value)
            End If
        End Set
    End Property

End Class
#End Region
