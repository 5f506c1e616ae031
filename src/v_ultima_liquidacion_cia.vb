' Maps a row of view v_ultima_liquidacion_cia onto an Entity Framework object keyed by its single
' mapped column, idCompania.
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization

''' <summary>
''' Row of view v_ultima_liquidacion_cia.
''' </summary>
<EdmEntityTypeAttribute(NamespaceName:="gestionseltefenModel", Name:="v_ultima_liquidacion_cia")>
<Serializable()>
<DataContractAttribute(IsReference:=True)>
Partial Public Class v_ultima_liquidacion_cia
    Inherits EntityObject

#Region "Factory Method"

    ''' <summary>Sets the key and the columns that cannot be null.</summary>
    Public Shared Function Createv_ultima_liquidacion_cia(idCompania As Integer) As v_ultima_liquidacion_cia
        ' Passing 0 changes nothing, since 0 is already the default. Any other value runs the
        ' hooks and ReportPropertyChanging on an object that is still detached.
        Dim v_ultima_liquidacion_cia As v_ultima_liquidacion_cia = New v_ultima_liquidacion_cia
        v_ultima_liquidacion_cia.idCompania = idCompania
        Return v_ultima_liquidacion_cia
    End Function

#End Region

#Region "Primitive Properties"

    ''' <summary>
    ''' idCompania alone is the entity key, so duplicates among the view's rows map to one tracked
    ''' object.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property idCompania() As Integer
        Get
            Return _idCompania
        End Get
        Set(value As Integer)
            ' Skips everything for an unchanged value. For a changed value on an attached object
            ' outside the Added state, ReportPropertyChanging throws.
            If (_idCompania <> value) Then
                OnidCompaniaChanging(value)
                ReportPropertyChanging("idCompania")
                _idCompania = StructuralObject.SetValidValue(value, "idCompania")
                ReportPropertyChanged("idCompania")
                OnidCompaniaChanged()
            End If
        End Set
    End Property
    Private _idCompania As Integer
    Partial Private Sub OnidCompaniaChanging(value As Integer)
    End Sub
    Partial Private Sub OnidCompaniaChanged()
    End Sub

#End Region

End Class
