' Wraps one row of the vf_ficherosreducidos entity in an object that the Entity Framework object
' context can track and the data contract serializer can write. Each setter places its field
' assignment between ReportPropertyChanging and ReportPropertyChanged, so the change tracker sees
' the old and new value of every column. idFichero is the only entity key, and its setter skips
' writes that would not change the value. The nullable columns report a change on every
' assignment. The shared factory builds a detached instance with only the key filled in.
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization

''' <summary>
''' Entity mapped to the vf_ficherosreducidos type of gestionseltefenModel. IsReference makes
''' the data contract serializer keep object identity, so an instance reached twice in a graph
''' is written once.
''' </summary>
<EdmEntityType(NamespaceName:="gestionseltefenModel", Name:="vf_ficherosreducidos")>
<Serializable>
<DataContract(IsReference:=True)>
Public Class vf_ficherosreducidos
    Inherits EntityObject

    ''' <summary>
    ''' These backing fields hold the mapped columns, and in this class they are written only inside
    ''' the setters, so every change passes through the notification pair.
    ''' </summary>
    Private _idFichero As Integer
    Private _Descripcion As String
    Private _Fecha As Date?
    Private _idTipo As Integer?
    Private _Observaciones As String
    Private _NombreFichero As String
    Private _idAplicacion As Integer?

    ''' <summary>
    ''' Returns a new detached entity with just the key set, and the other columns stay Nothing
    ''' until they are assigned. Passing 0 leaves the key at its default without raising any
    ''' notification, because the setter sees no difference.
    ''' </summary>
    Public Shared Function Createvf_ficherosreducidos(idFichero As Integer) As vf_ficherosreducidos
        Return New vf_ficherosreducidos() With {
            .idFichero = idFichero
        }
    End Function

    <EdmScalarProperty(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMember>
    Public Property idFichero As Integer
        Get
            Return Me._idFichero
        End Get
        Set(value As Integer)
            ' Skipping equal values means assigning the same id again is not reported as a key
            ' change, which the object context does not accept on an attached entity.
            If Me._idFichero <> value Then
                Me.ReportPropertyChanging("idFichero")
                Me._idFichero = StructuralObject.SetValidValue(value, "idFichero")
                Me.ReportPropertyChanged("idFichero")
            End If
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember>
    Public Property Descripcion As String
        Get
            Return Me._Descripcion
        End Get
        Set(value As String)
            Me.ReportPropertyChanging("Descripcion")
            ' The True argument permits Nothing, which matches IsNullable on the attribute. Unlike
            ' the key, this setter makes both notification calls even when the value is unchanged.
            Me._Descripcion = StructuralObject.SetValidValue(value, True, "Descripcion")
            Me.ReportPropertyChanged("Descripcion")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember>
    Public Property Fecha As Date?
        Get
            Return Me._Fecha
        End Get
        Set(value As Date?)
            Me.ReportPropertyChanging("Fecha")
            Me._Fecha = StructuralObject.SetValidValue(value, "Fecha")
            Me.ReportPropertyChanged("Fecha")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember>
    Public Property idTipo As Integer?
        Get
            Return Me._idTipo
        End Get
        Set(value As Integer?)
            Me.ReportPropertyChanging("idTipo")
            Me._idTipo = StructuralObject.SetValidValue(value, "idTipo")
            Me.ReportPropertyChanged("idTipo")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember>
    Public Property Observaciones As String
        Get
            Return Me._Observaciones
        End Get
        Set(value As String)
            Me.ReportPropertyChanging("Observaciones")
            Me._Observaciones = StructuralObject.SetValidValue(value, True, "Observaciones")
            Me.ReportPropertyChanged("Observaciones")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember>
    Public Property NombreFichero As String
        Get
            Return Me._NombreFichero
        End Get
        Set(value As String)
            Me.ReportPropertyChanging("NombreFichero")
            Me._NombreFichero = StructuralObject.SetValidValue(value, True, "NombreFichero")
            Me.ReportPropertyChanged("NombreFichero")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember>
    Public Property idAplicacion As Integer?
        Get
            Return Me._idAplicacion
        End Get
        Set(value As Integer?)
            Me.ReportPropertyChanging("idAplicacion")
            Me._idAplicacion = StructuralObject.SetValidValue(value, "idAplicacion")
            Me.ReportPropertyChanged("idAplicacion")
        End Set
    End Property
End Class
