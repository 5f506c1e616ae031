' Maps a row of view v_tomadores onto an Entity Framework object keyed by idEntidad, its only
' mapped column. Its reference-preserving data contract writes a shared instance once and refers
' to it afterwards.
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization

''' <summary>
''' Row of view v_tomadores.
''' </summary>
<EdmEntityTypeAttribute(NamespaceName:="gestionseltefenModel", Name:="v_tomadores")>
<Serializable()>
<DataContractAttribute(IsReference:=True)>
Partial Public Class v_tomadores
    Inherits EntityObject

#Region "Factory Method"

    ''' <summary>Sets the key and the columns that cannot be null.</summary>
    Public Shared Function Createv_tomadores(idEntidad As Integer) As v_tomadores
        Dim v_tomadores As v_tomadores = New v_tomadores
        v_tomadores.idEntidad = idEntidad
        Return v_tomadores
    End Function

#End Region

#Region "Primitive Properties"

    ''' <summary>
    ''' The key alone identifies the object, so rows that repeat an idEntidad collapse into one
    ''' instance in a tracking query.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property idEntidad() As Integer
        Get
            Return _idEntidad
        End Get
        Set(value As Integer)
            ' Unchanged values skip the hooks and notifications. A changed key on an attached
            ' object not in the Added state makes ReportPropertyChanging throw.
            If (_idEntidad <> value) Then
                OnidEntidadChanging(value)
                ReportPropertyChanging("idEntidad")
                _idEntidad = StructuralObject.SetValidValue(value, "idEntidad")
                ReportPropertyChanged("idEntidad")
                OnidEntidadChanged()
            End If
        End Set
    End Property
    Private _idEntidad As Integer
    Partial Private Sub OnidEntidadChanging(value As Integer)
    End Sub
    Partial Private Sub OnidEntidadChanged()
    End Sub

#End Region

End Class
