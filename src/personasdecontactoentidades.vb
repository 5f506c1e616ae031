' Maps one row of the personasdecontactoentidades table to an Entity Framework EntityObject that
' holds a contact key and a nullable idEntidad. Setters run a partial Changing hook,
' ReportPropertyChanging, StructuralObject.SetValidValue, ReportPropertyChanged and a Changed
' hook, in that order. The key setter acts only when the value differs, while idEntidad reports
' every assignment.
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization

''' <summary>
''' Entity for one contact person of a party.
''' </summary>
<EdmEntityTypeAttribute(NamespaceName:="gestionseltefenModel", Name:="personasdecontactoentidades")>
<Serializable()>
<DataContractAttribute(IsReference:=True)>
Partial Public Class personasdecontactoentidades
    Inherits EntityObject

#Region "Factory Method"

    ''' <summary>Sets the key and the columns that cannot be null.</summary>
    Public Shared Function Createpersonasdecontactoentidades(idPersonaContacto As Integer) As personasdecontactoentidades
        ' Only the key is set; idEntidad stays Nothing until it is assigned.
        Dim personasdecontactoentidades As personasdecontactoentidades = New personasdecontactoentidades
        personasdecontactoentidades.idPersonaContacto = idPersonaContacto
        Return personasdecontactoentidades
    End Function

#End Region

#Region "Primitive Properties"

    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property idPersonaContacto() As Integer
        Get
            Return _idPersonaContacto
        End Get
        Set(value As Integer)
            ' Reassigning the same key is a no-op: no hooks run and no change is reported.
            If (_idPersonaContacto <> value) Then
                OnidPersonaContactoChanging(value)
                ReportPropertyChanging("idPersonaContacto")
                _idPersonaContacto = StructuralObject.SetValidValue(value, "idPersonaContacto")
                ReportPropertyChanged("idPersonaContacto")
                OnidPersonaContactoChanged()
            End If
        End Set
    End Property
    Private _idPersonaContacto As Integer
    Partial Private Sub OnidPersonaContactoChanging(value As Integer)
    End Sub
    Partial Private Sub OnidPersonaContactoChanged()
    End Sub

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property idEntidad() As Nullable(Of Integer)
        Get
            Return _idEntidad
        End Get
        Set(value As Nullable(Of Integer))
            OnidEntidadChanging(value)
            ReportPropertyChanging("idEntidad")
            ' idEntidad is a plain nullable id, not a navigation property, so nothing is loaded or
            ' checked here; Nothing means no linked party.
            _idEntidad = StructuralObject.SetValidValue(value, "idEntidad")
            ReportPropertyChanged("idEntidad")
            OnidEntidadChanged()
        End Set
    End Property
    ''' <summary>
    ''' Backing field; HasValue tells whether a party is linked.
    ''' </summary>
    Private _idEntidad As Nullable(Of Integer)
    Partial Private Sub OnidEntidadChanging(value As Nullable(Of Integer))
    End Sub
    Partial Private Sub OnidEntidadChanged()
    End Sub

#End Region

End Class
