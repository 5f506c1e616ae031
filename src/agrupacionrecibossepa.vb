' Records a grouping of direct-debit receipts as an Entity Framework entity with an integer key,
' an optional date, user id and total, a link to a user, and a collection of detail lines. Scalar
' setters run the Changing hook, ReportPropertyChanging, SetValidValue, ReportPropertyChanged and
' the Changed hook in that order, so the change tracker and binding listeners see each edit. The
' user link is a single EntityReference, while the detail lines are an EntityCollection held by
' the RelationshipManager. Both are found by association name and role strings that must match the
' attributes and the model. Total is a plain stored number that no code here keeps in step with
' the collection.
Imports System.ComponentModel
Imports System.Data.Entity.Core.Objects
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization
Imports System.Xml.Serialization

''' <summary>
''' Entity type for a grouping of direct-debit receipts; its detail lines are held in
''' detallesagrupacionrecibossepa.
''' </summary>
<EdmEntityTypeAttribute(NamespaceName:="gestionseltefenModel", Name:="agrupacionrecibossepa")>
<Serializable()>
<DataContractAttribute(IsReference:=True)>
Public Class agrupacionrecibossepa
    Inherits EntityObject
    ''' <summary>
    ''' Sets only the key; the date, user and total start as Nothing.
    ''' </summary>
    Public Shared Function Createagrupacionrecibossepa(ByVal idagrupacionrecibossepa As Integer) As agrupacionrecibossepa
        ' New runs no checks; because the other scalar columns are nullable, the key is all the
        ' factory needs.
        Dim agrupacionrecibossepa As New agrupacionrecibossepa()
        ' A key of 0 equals the field's default, so the setter's guard skips it and no
        ' notifications fire.
        agrupacionrecibossepa.idagrupacionrecibossepa = idagrupacionrecibossepa
        Return agrupacionrecibossepa
    End Function

    ''' <summary>
    ''' Backing field for the entity key; it reads 0 until assigned.
    ''' </summary>
    Private _idagrupacionrecibossepa As Integer

    ''' <summary>
    ''' EntityKeyProperty makes this the identity the object context uses to tell groupings apart.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property idagrupacionrecibossepa() As Integer
        Get
            Return _idagrupacionrecibossepa
        End Get
        Set(ByVal value As Integer)
            ' Reassigning the same key does nothing and raises no events; any other value runs the
            ' full notification sequence.
            If (_idagrupacionrecibossepa <> value) Then
                OnidagrupacionrecibossepaChanging(value)
                ReportPropertyChanging("idagrupacionrecibossepa")
                _idagrupacionrecibossepa = StructuralObject.SetValidValue(value, "idagrupacionrecibossepa")
                ReportPropertyChanged("idagrupacionrecibossepa")
                OnidagrupacionrecibossepaChanged()
            End If
        End Set
    End Property
    Private Partial Sub OnidagrupacionrecibossepaChanging(ByVal value As Integer)
    End Sub
    Private Partial Sub OnidagrupacionrecibossepaChanged()
    End Sub

    ''' <summary>
    ''' Optional date; it stays Nothing until a caller assigns one.
    ''' </summary>
    Private _Fecha As Nullable(Of Date)

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Fecha() As Nullable(Of Date)
        Get
            Return _Fecha
        End Get
        Set(ByVal value As Nullable(Of Date))
            OnFechaChanging(value)
            ReportPropertyChanging("Fecha")
            _Fecha = StructuralObject.SetValidValue(value, "Fecha")
            ReportPropertyChanged("Fecha")
            OnFechaChanged()
        End Set
    End Property
    Private Partial Sub OnFechaChanging(ByVal value As Nullable(Of Date))
    End Sub
    Private Partial Sub OnFechaChanged()
    End Sub

    ''' <summary>
    ''' Held apart from the usuarios navigation property; setting this integer does not change the
    ''' related user object.
    ''' </summary>
    Private _idUsuario As Nullable(Of Integer)

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property idUsuario() As Nullable(Of Integer)
        Get
            Return _idUsuario
        End Get
        Set(ByVal value As Nullable(Of Integer))
            OnidUsuarioChanging(value)
            ReportPropertyChanging("idUsuario")
            ' For a Nullable(Of Integer), SetValidValue passes the value through, Nothing
            ' included.
            _idUsuario = StructuralObject.SetValidValue(value, "idUsuario")
            ReportPropertyChanged("idUsuario")
            OnidUsuarioChanged()
        End Set
    End Property
    Private Partial Sub OnidUsuarioChanging(ByVal value As Nullable(Of Integer))
    End Sub
    Private Partial Sub OnidUsuarioChanged()
    End Sub

    ''' <summary>
    ''' Stored rather than computed from the detail lines, so it can differ from their sum when the
    ''' lines change.
    ''' </summary>
    Private _Total As Nullable(Of Double)

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Total() As Nullable(Of Double)
        Get
            Return _Total
        End Get
        Set(ByVal value As Nullable(Of Double))
            OnTotalChanging(value)
            ReportPropertyChanging("Total")
            ' For a Nullable(Of Double), SetValidValue passes the value through, Nothing included.
            _Total = StructuralObject.SetValidValue(value, "Total")
            ReportPropertyChanged("Total")
            OnTotalChanged()
        End Set
    End Property
    Private Partial Sub OnTotalChanging(ByVal value As Nullable(Of Double))
    End Sub
    Private Partial Sub OnTotalChanged()
    End Sub

    ''' <summary>
    ''' The association name agruparrecibossepa_usuarios is spelled differently from the class name
    ''' and must stay as written to match the model and the strings below.
    ''' </summary>
    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("gestionseltefenModel", "agruparrecibossepa_usuarios", "usuarios")>
    Public Property usuarios() As usuarios
        Get
            ' Value is Nothing when no user is related, or when the user is not in memory and the
            ' context does not load it on access.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of usuarios)("gestionseltefenModel.agruparrecibossepa_usuarios", "usuarios").Value
        End Get
        Set(ByVal value As usuarios)
            ' Assigning Nothing removes the link to the user; idUsuario is not changed by this
            ' setter.
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of usuarios)("gestionseltefenModel.agruparrecibossepa_usuarios", "usuarios").Value = value
        End Set
    End Property
    ''' <summary>
    ''' Browsable(False) hides the EntityReference from designer property grids, while DataMember
    ''' keeps it in data-contract serialization.
    ''' </summary>
    <BrowsableAttribute(False)>
    <DataMemberAttribute()>
    Public Property usuariosReference() As EntityReference(Of usuarios)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of usuarios)("gestionseltefenModel.agruparrecibossepa_usuarios", "usuarios")
        End Get
        Set(ByVal value As EntityReference(Of usuarios))
            If (Not (value) Is Nothing) Then
                ' InitializeRelatedReference adopts a reference built elsewhere, such as one from
                ' deserialization; a Nothing argument leaves the current reference in place.
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of usuarios)("gestionseltefenModel.agruparrecibossepa_usuarios", "usuarios", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' The association name must match the one declared on the detail entity's side of the
    ''' relationship.
    ''' </summary>
    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("gestionseltefenModel", "detallesagrupacionrecibossepa_agrupacionrecibossepa", "detallesagrupacionrecibossepa")>
    Public Property detallesagrupacionrecibossepa() As EntityCollection(Of detallesagrupacionrecibossepa)
        Get
            ' Each call returns the same collection object for this entity; it is empty until the
            ' detail lines are loaded or added.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of detallesagrupacionrecibossepa)("gestionseltefenModel.detallesagrupacionrecibossepa_agrupacionrecibossepa", "detallesagrupacionrecibossepa")
        End Get
        Set(ByVal value As EntityCollection(Of detallesagrupacionrecibossepa))
            ' Nothing is ignored; to remove every line, clear the collection returned by the
            ' getter instead.
            If (Not (value) Is Nothing) Then
                ' InitializeRelatedCollection adopts a collection built elsewhere, such as one
                ' from deserialization, in place of the one the manager would create.
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of detallesagrupacionrecibossepa)("gestionseltefenModel.detallesagrupacionrecibossepa_agrupacionrecibossepa", "detallesagrupacionrecibossepa", value)
            End If
        End Set
    End Property

End Class
