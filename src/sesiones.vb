' Maps one session row to an Entity Framework EntityObject that carries only its integer key. The
' key is set through Createsesiones and tracked by the context through the change reports in its
' setter.
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization

''' <summary>
''' Entity for one user session.
''' </summary>
<EdmEntityTypeAttribute(NamespaceName:="gestionseltefenModel", Name:="sesiones")>
<Serializable()>
<DataContractAttribute(IsReference:=True)>
Partial Public Class sesiones
    Inherits EntityObject

#Region "Factory Method"

    ''' <summary>Sets the key and the columns that cannot be null.</summary>
    Public Shared Function Createsesiones(idSesion As Integer) As sesiones
        Dim sesiones As sesiones = New sesiones
        sesiones.idSesion = idSesion
        Return sesiones
    End Function

#End Region

#Region "Primitive Properties"

    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property idSesion() As Integer
        Get
            Return _idSesion
        End Get
        Set(value As Integer)
            ' A new instance holds 0, so Createsesiones(0) reports nothing and Createsesiones(3)
            ' reports one change. Skipping equal values avoids a key-change report that the
            ' tracker would reject on an attached entity.
            If (_idSesion <> value) Then
                OnidSesionChanging(value)
                ReportPropertyChanging("idSesion")
                _idSesion = StructuralObject.SetValidValue(value, "idSesion")
                ReportPropertyChanged("idSesion")
                OnidSesionChanged()
            End If
        End Set
    End Property
    Private _idSesion As Integer
    Partial Private Sub OnidSesionChanging(value As Integer)
    End Sub
    Partial Private Sub OnidSesionChanged()
    End Sub

#End Region

End Class
