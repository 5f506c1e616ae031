' Maps one row of the registrosactualizados entity type in the gestionseltefenModel model to an
' Entity Framework EntityObject, holding an integer key and one nullable idFichero column. Each
' setter runs a Changing hook, tells the base class's change tracker before and after storing the
' value, then runs a Changed hook. The factory builds a detached instance with only its key set.
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization

''' <summary>
''' Entity for one record updated by a company file.
''' </summary>
<EdmEntityTypeAttribute(NamespaceName:="gestionseltefenModel", Name:="registrosactualizados")>
<Serializable()>
<DataContractAttribute(IsReference:=True)>
Partial Public Class registrosactualizados
    Inherits EntityObject

#Region "Factory Method"

    ''' <summary>Sets the key and the columns that cannot be null.</summary>
    Public Shared Function Createregistrosactualizados(idRegistroActualizado As Integer) As registrosactualizados
        Dim registrosactualizados As registrosactualizados = New registrosactualizados
        registrosactualizados.idRegistroActualizado = idRegistroActualizado
        Return registrosactualizados
    End Function

#End Region

#Region "Primitive Properties"

    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property idRegistroActualizado() As Integer
        Get
            Return _idRegistroActualizado
        End Get
        Set(value As Integer)
            If (_idRegistroActualizado <> value) Then
                ' Only the key setter compares first, so assigning the current value skips the
                ' hooks and both notifications. A new object's field starts at 0:
                ' Createregistrosactualizados(0) reports nothing, while
                ' Createregistrosactualizados(5) goes through every step once.
                OnidRegistroActualizadoChanging(value)
                ReportPropertyChanging("idRegistroActualizado")
                _idRegistroActualizado = StructuralObject.SetValidValue(value, "idRegistroActualizado")
                ReportPropertyChanged("idRegistroActualizado")
                OnidRegistroActualizadoChanged()
            End If
        End Set
    End Property
    Private _idRegistroActualizado As Integer
    Partial Private Sub OnidRegistroActualizadoChanging(value As Integer)
    End Sub
    Partial Private Sub OnidRegistroActualizadoChanged()
    End Sub

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property idFichero() As Nullable(Of Integer)
        Get
            Return _idFichero
        End Get
        Set(value As Nullable(Of Integer))
            ' There is no equality check here, so assigning Nothing or the number already held
            ' still raises both notifications. SetValidValue passes any Nullable(Of Integer),
            ' including Nothing, through unchanged.
            OnidFicheroChanging(value)
            ReportPropertyChanging("idFichero")
            _idFichero = StructuralObject.SetValidValue(value, "idFichero")
            ReportPropertyChanged("idFichero")
            OnidFicheroChanged()
        End Set
    End Property
    Private _idFichero As Nullable(Of Integer)
    Partial Private Sub OnidFicheroChanging(value As Nullable(Of Integer))
    End Sub
    Partial Private Sub OnidFicheroChanged()
    End Sub

#End Region

End Class
