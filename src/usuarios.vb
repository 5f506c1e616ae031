' Represents one user row of the gestionseltefenModel model as an Entity Framework entity object,
' with an integer key, nullable email and name strings, and two nullable group ids. Each property
' setter follows the same sequence: a partial Changing hook, a change report, validation and
' storage of the value, a matching Changed report, and a partial Changed hook. Only the key setter
' skips this sequence when the value is unchanged, and the factory relies on that setter to store
' the key.
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization

''' <summary>
''' Entity for one application user, member of a user group and a database group.
''' </summary>
<EdmEntityTypeAttribute(NamespaceName:="gestionseltefenModel", Name:="usuarios")>
<Serializable()>
<DataContractAttribute(IsReference:=True)>
Partial Public Class usuarios
    Inherits EntityObject

#Region "Factory Method"

    ''' <summary>Sets the key and the columns that cannot be null.</summary>
    Public Shared Function Createusuarios(idUsuario As Integer) As usuarios
        Dim usuarios As usuarios = New usuarios
        ' The new object starts with idUsuario 0. Createusuarios(7) passes the setter's guard and
        ' reports the change, while Createusuarios(0) leaves the field untouched and raises no
        ' notification.
        usuarios.idUsuario = idUsuario
        Return usuarios
    End Function

#End Region

#Region "Primitive Properties"

    ''' <summary>
    ''' Marks idUsuario as the entity key and as non-nullable in the model. DataMember includes it
    ''' when the data contract serializer serializes the object.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property idUsuario() As Integer
        Get
            Return _idUsuario
        End Get
        Set(value As Integer)
            ' Assigning the current id does nothing: no hook runs and nothing is reported to the
            ' change tracker.
            If (_idUsuario <> value) Then
                ' OnidUsuarioChanging is a partial method with an empty declaration, so this call
                ' has no effect unless another part of the class supplies a body.
                OnidUsuarioChanging(value)
                ' The Changing report goes before the field write and the Changed report after it,
                ' and the two stay paired in this order around the assignment.
                ReportPropertyChanging("idUsuario")
                _idUsuario = StructuralObject.SetValidValue(value, "idUsuario")
                ReportPropertyChanged("idUsuario")
                OnidUsuarioChanged()
            End If
        End Set
    End Property
    Private _idUsuario As Integer
    Partial Private Sub OnidUsuarioChanging(value As Integer)
    End Sub
    Partial Private Sub OnidUsuarioChanged()
    End Sub

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property email() As String
        Get
            Return _email
        End Get
        Set(value As String)
            ' Unlike the key, this setter has no equality check, so assigning the same email still
            ' runs both hooks and both change reports.
            OnemailChanging(value)
            ReportPropertyChanging("email")
            ' The True argument lets SetValidValue accept Nothing for this nullable column instead
            ' of rejecting it.
            _email = StructuralObject.SetValidValue(value, True, "email")
            ReportPropertyChanged("email")
            OnemailChanged()
        End Set
    End Property
    Private _email As String
    Partial Private Sub OnemailChanging(value As String)
    End Sub
    Partial Private Sub OnemailChanged()
    End Sub

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property idGrupo() As Nullable(Of Integer)
        Get
            Return _idGrupo
        End Get
        Set(value As Nullable(Of Integer))
            OnidGrupoChanging(value)
            ReportPropertyChanging("idGrupo")
            _idGrupo = StructuralObject.SetValidValue(value, "idGrupo")
            ReportPropertyChanged("idGrupo")
            OnidGrupoChanged()
        End Set
    End Property
    Private _idGrupo As Nullable(Of Integer)
    Partial Private Sub OnidGrupoChanging(value As Nullable(Of Integer))
    End Sub
    Partial Private Sub OnidGrupoChanged()
    End Sub

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property idGrupoBD() As Nullable(Of Integer)
        Get
            Return _idGrupoBD
        End Get
        Set(value As Nullable(Of Integer))
            OnidGrupoBDChanging(value)
            ReportPropertyChanging("idGrupoBD")
            _idGrupoBD = StructuralObject.SetValidValue(value, "idGrupoBD")
            ReportPropertyChanged("idGrupoBD")
            OnidGrupoBDChanged()
        End Set
    End Property
    Private _idGrupoBD As Nullable(Of Integer)
    Partial Private Sub OnidGrupoBDChanging(value As Nullable(Of Integer))
    End Sub
    Partial Private Sub OnidGrupoBDChanged()
    End Sub

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Nombre() As String
        Get
            Return _Nombre
        End Get
        Set(value As String)
            OnNombreChanging(value)
            ReportPropertyChanging("Nombre")
            _Nombre = StructuralObject.SetValidValue(value, True, "Nombre")
            ReportPropertyChanged("Nombre")
            OnNombreChanged()
        End Set
    End Property
    Private _Nombre As String
    Partial Private Sub OnNombreChanging(value As String)
    End Sub
    Partial Private Sub OnNombreChanged()
    End Sub

#End Region

End Class
