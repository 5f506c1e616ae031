' Maps one row of the regularizacion entity type to an Entity Framework EntityObject holding an
' integer key and one nullable policy id. Createregularizacion sets the key through its setter, so
' a fresh detached instance goes through the same hooks and notifications as any later edit. The
' link to the policy is a bare number with no navigation property.
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization

''' <summary>
''' Entity for one regularisation of an agricultural policy.
''' </summary>
<EdmEntityTypeAttribute(NamespaceName:="gestionseltefenModel", Name:="regularizacion")>
<Serializable()>
<DataContractAttribute(IsReference:=True)>
Partial Public Class regularizacion
    Inherits EntityObject

#Region "Factory Method"

    ''' <summary>Sets the key and the columns that cannot be null.</summary>
    Public Shared Function Createregularizacion(idRegularizacion As Integer) As regularizacion
        Dim regularizacion As regularizacion = New regularizacion
        regularizacion.idRegularizacion = idRegularizacion
        Return regularizacion
    End Function

#End Region

#Region "Primitive Properties"

    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property idRegularizacion() As Integer
        Get
            Return _idRegularizacion
        End Get
        Set(value As Integer)
            ' This is the key guard, and the field starts at 0. Createregularizacion(7) stores 7
            ' and raises both notifications, while Createregularizacion(0) leaves everything
            ' untouched.
            If (_idRegularizacion <> value) Then
                OnidRegularizacionChanging(value)
                ReportPropertyChanging("idRegularizacion")
                _idRegularizacion = StructuralObject.SetValidValue(value, "idRegularizacion")
                ReportPropertyChanged("idRegularizacion")
                OnidRegularizacionChanged()
            End If
        End Set
    End Property
    Private _idRegularizacion As Integer
    Partial Private Sub OnidRegularizacionChanging(value As Integer)
    End Sub
    Partial Private Sub OnidRegularizacionChanged()
    End Sub

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property idPolizaAgrario() As Nullable(Of Integer)
        Get
            Return _idPolizaAgrario
        End Get
        Set(value As Nullable(Of Integer))
            ' There is no equality check and no check that the policy exists. Any number or
            ' Nothing is stored, and Nothing is what a fresh instance holds until this is
            ' assigned.
            OnidPolizaAgrarioChanging(value)
            ReportPropertyChanging("idPolizaAgrario")
            _idPolizaAgrario = StructuralObject.SetValidValue(value, "idPolizaAgrario")
            ReportPropertyChanged("idPolizaAgrario")
            OnidPolizaAgrarioChanged()
        End Set
    End Property
    Private _idPolizaAgrario As Nullable(Of Integer)
    Partial Private Sub OnidPolizaAgrarioChanging(value As Nullable(Of Integer))
    End Sub
    Partial Private Sub OnidPolizaAgrarioChanged()
    End Sub

#End Region

End Class
