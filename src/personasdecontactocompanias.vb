' Maps one row of the personasdecontactocompanias table to an Entity Framework EntityObject that
' holds a contact key and a nullable company id. Each setter calls its partial Changing hook,
' reports the change to the context's tracker, validates with StructuralObject.SetValidValue,
' reports it done and calls its Changed hook. The key setter acts only on a real change, while
' idCompania reports every assignment.
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization

''' <summary>
''' Entity for one contact person of a company.
''' </summary>
<EdmEntityTypeAttribute(NamespaceName:="gestionseltefenModel", Name:="personasdecontactocompanias")>
<Serializable()>
<DataContractAttribute(IsReference:=True)>
Partial Public Class personasdecontactocompanias
    Inherits EntityObject

#Region "Factory Method"

    ''' <summary>Sets the key and the columns that cannot be null.</summary>
    Public Shared Function Createpersonasdecontactocompanias(idPersonaContacto As Integer) As personasdecontactocompanias
        ' Only the key is set; idCompania starts as Nothing.
        Dim personasdecontactocompanias As personasdecontactocompanias = New personasdecontactocompanias
        personasdecontactocompanias.idPersonaContacto = idPersonaContacto
        Return personasdecontactocompanias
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
            ' With this guard, setting the key to its current value raises no hooks or
            ' notifications.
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
    Public Property idCompania() As Nullable(Of Integer)
        Get
            Return _idCompania
        End Get
        Set(value As Nullable(Of Integer))
            OnidCompaniaChanging(value)
            ReportPropertyChanging("idCompania")
            ' The company id is stored without a lookup; Nothing leaves the contact without a
            ' company, and whether the id exists is left to the database on save.
            _idCompania = StructuralObject.SetValidValue(value, "idCompania")
            ReportPropertyChanged("idCompania")
            OnidCompaniaChanged()
        End Set
    End Property
    ''' <summary>
    ''' Backing field; test HasValue before reading Value, since reading Value while it is Nothing
    ''' throws.
    ''' </summary>
    Private _idCompania As Nullable(Of Integer)
    Partial Private Sub OnidCompaniaChanging(value As Nullable(Of Integer))
    End Sub
    Partial Private Sub OnidCompaniaChanged()
    End Sub

#End Region

End Class
