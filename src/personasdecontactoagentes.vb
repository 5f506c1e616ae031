' Maps one row of the personasdecontactoagentes table to an Entity Framework EntityObject that
' exposes only its key, idPersonaContacto. The key setter reports changes to the context's tracker
' and calls partial hooks around StructuralObject.SetValidValue.
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization

''' <summary>
''' Entity for one contact person of an agent.
''' </summary>
<EdmEntityTypeAttribute(NamespaceName:="gestionseltefenModel", Name:="personasdecontactoagentes")>
<Serializable()>
<DataContractAttribute(IsReference:=True)>
Partial Public Class personasdecontactoagentes
    Inherits EntityObject

#Region "Factory Method"

    ''' <summary>Sets the key and the columns that cannot be null.</summary>
    Public Shared Function Createpersonasdecontactoagentes(idPersonaContacto As Integer) As personasdecontactoagentes
        ' The returned instance is detached until it is added to a context.
        Dim personasdecontactoagentes As personasdecontactoagentes = New personasdecontactoagentes
        personasdecontactoagentes.idPersonaContacto = idPersonaContacto
        Return personasdecontactoagentes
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
            ' Assigning the current key value skips the hooks and notifications, so no change is
            ' reported.
            If (_idPersonaContacto <> value) Then
                OnidPersonaContactoChanging(value)
                ReportPropertyChanging("idPersonaContacto")
                _idPersonaContacto = StructuralObject.SetValidValue(value, "idPersonaContacto")
                ReportPropertyChanged("idPersonaContacto")
                OnidPersonaContactoChanged()
            End If
        End Set
    End Property
    ''' <summary>
    ''' Backing field for the key; 0 until it is assigned.
    ''' </summary>
    Private _idPersonaContacto As Integer
    Partial Private Sub OnidPersonaContactoChanging(value As Integer)
    End Sub
    Partial Private Sub OnidPersonaContactoChanged()
    End Sub

#End Region

End Class
