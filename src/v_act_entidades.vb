' Wraps one row of the v_act_entidades view as an Entity Framework entity object keyed by the
' integer idEntidad, its only modeled property. Setting that key runs a partial hook, a change
' report, the value check, a second report and a second hook, in that order.
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization

''' <summary>
''' Row of view v_act_entidades.
''' </summary>
<EdmEntityTypeAttribute(NamespaceName:="gestionseltefenModel", Name:="v_act_entidades")>
<Serializable()>
<DataContractAttribute(IsReference:=True)>
Partial Public Class v_act_entidades
    Inherits EntityObject

#Region "Factory Method"

    ''' <summary>Sets the key and the columns that cannot be null.</summary>
    Public Shared Function Createv_act_entidades(idEntidad As Integer) As v_act_entidades
        Dim v_act_entidades As v_act_entidades = New v_act_entidades
        ' A new instance holds idEntidad 0, so passing 0 here is caught by the setter's guard and
        ' produces no change notification, while any other id goes through the full sequence.
        v_act_entidades.idEntidad = idEntidad
        Return v_act_entidades
    End Function

#End Region

#Region "Primitive Properties"

    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property idEntidad() As Integer
        Get
            Return _idEntidad
        End Get
        Set(value As Integer)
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
