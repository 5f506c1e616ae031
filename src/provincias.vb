' Maps one province row to an Entity Framework EntityObject keyed by a string code, with an
' optional name. The factory sets the code through its setter, where SetValidValue rejects a null
' code; the name setter accepts null. Both setters wrap the field write between change
' notifications and partial hooks.
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization

''' <summary>
''' Entity for one province, keyed by its code as municipios and comarcas refer to it.
''' </summary>
<EdmEntityTypeAttribute(NamespaceName:="gestionseltefenModel", Name:="provincias")>
<Serializable()>
<DataContractAttribute(IsReference:=True)>
Partial Public Class provincias
    Inherits EntityObject

#Region "Factory Method"

    ''' <summary>Sets the key and the columns that cannot be null.</summary>
    Public Shared Function Createprovincias(codigoProvincia As String) As provincias
        Dim provincias As provincias = New provincias
        provincias.CodigoProvincia = codigoProvincia
        Return provincias
    End Function

#End Region

#Region "Primitive Properties"

    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property CodigoProvincia() As String
        Get
            Return _CodigoProvincia
        End Get
        Set(value As String)
            ' Only the key setter compares before writing, so reassigning the same code raises no
            ' notifications.
            If (_CodigoProvincia <> value) Then
                OnCodigoProvinciaChanging(value)
                ReportPropertyChanging("CodigoProvincia")
                ' With isNullable False, SetValidValue throws a ConstraintException when a set
                ' code is replaced by Nothing. On a new instance, passing Nothing equals the empty
                ' field, so this line is never reached.
                _CodigoProvincia = StructuralObject.SetValidValue(value, False, "CodigoProvincia")
                ReportPropertyChanged("CodigoProvincia")
                OnCodigoProvinciaChanged()
            End If
        End Set
    End Property
    Private _CodigoProvincia As String
    Partial Private Sub OnCodigoProvinciaChanging(value As String)
    End Sub
    Partial Private Sub OnCodigoProvinciaChanged()
    End Sub

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Nombre() As String
        Get
            Return _Nombre
        End Get
        Set(value As String)
            ' The name setter has no equality check, so every assignment reports a change, even
            ' when the value is the same.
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
