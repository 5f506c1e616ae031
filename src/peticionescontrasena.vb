' Maps one row of the peticionescontrasena table to an Entity Framework EntityObject that exposes
' only its key, idPeticion. The setter reports key changes to the context's tracker and calls
' partial hooks around StructuralObject.SetValidValue.
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization

''' <summary>
''' Entity for one password request.
''' </summary>
<EdmEntityTypeAttribute(NamespaceName:="gestionseltefenModel", Name:="peticionescontrasena")>
<Serializable()>
<DataContractAttribute(IsReference:=True)>
Partial Public Class peticionescontrasena
    Inherits EntityObject

#Region "Factory Method"

    ''' <summary>Sets the key and the columns that cannot be null.</summary>
    Public Shared Function Createpeticionescontrasena(idPeticion As Integer) As peticionescontrasena
        ' Creates a detached request holding only its key.
        Dim peticionescontrasena As peticionescontrasena = New peticionescontrasena
        peticionescontrasena.idPeticion = idPeticion
        Return peticionescontrasena
    End Function

#End Region

#Region "Primitive Properties"

    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property idPeticion() As Integer
        Get
            Return _idPeticion
        End Get
        Set(value As Integer)
            ' The notifications and hooks run only when the key actually changes.
            If (_idPeticion <> value) Then
                OnidPeticionChanging(value)
                ReportPropertyChanging("idPeticion")
                _idPeticion = StructuralObject.SetValidValue(value, "idPeticion")
                ReportPropertyChanged("idPeticion")
                OnidPeticionChanged()
            End If
        End Set
    End Property
    ''' <summary>
    ''' Backing field for the key; 0 until it is assigned.
    ''' </summary>
    Private _idPeticion As Integer
    Partial Private Sub OnidPeticionChanging(value As Integer)
    End Sub
    Partial Private Sub OnidPeticionChanged()
    End Sub

#End Region

End Class
