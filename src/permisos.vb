' Maps one row of the permisos table to an Entity Framework EntityObject whose only scalar member
' here is its key, idPermiso. The setter notifies the context's change tracker and calls partial
' hooks around StructuralObject.SetValidValue.
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization

''' <summary>
''' Entity for one permission, granted through autorizacionesgrupos and autorizacionesusuarios.
''' </summary>
<EdmEntityTypeAttribute(NamespaceName:="gestionseltefenModel", Name:="permisos")>
<Serializable()>
<DataContractAttribute(IsReference:=True)>
Partial Public Class permisos
    Inherits EntityObject

#Region "Factory Method"

    ''' <summary>Sets the key and the columns that cannot be null.</summary>
    Public Shared Function Createpermisos(idPermiso As Integer) As permisos
        ' Creates a detached permission carrying only its key.
        Dim permisos As permisos = New permisos
        permisos.idPermiso = idPermiso
        Return permisos
    End Function

#End Region

#Region "Primitive Properties"

    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property idPermiso() As Integer
        Get
            Return _idPermiso
        End Get
        Set(value As Integer)
            ' The setter acts only when the key actually changes; assigning the same key reports
            ' nothing.
            If (_idPermiso <> value) Then
                OnidPermisoChanging(value)
                ReportPropertyChanging("idPermiso")
                _idPermiso = StructuralObject.SetValidValue(value, "idPermiso")
                ReportPropertyChanged("idPermiso")
                OnidPermisoChanged()
            End If
        End Set
    End Property
    ''' <summary>
    ''' Backing field; 0 until it is assigned.
    ''' </summary>
    Private _idPermiso As Integer
    Partial Private Sub OnidPermisoChanging(value As Integer)
    End Sub
    Partial Private Sub OnidPermisoChanged()
    End Sub

#End Region

End Class
