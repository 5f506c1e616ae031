' Maps a row of view v_liquidacion_cia_devuelto onto an Entity Framework object keyed by its one
' mapped column, idLiquidacionCia. The Serializable attribute and a reference-preserving data
' contract let it pass through both serializers.
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization

''' <summary>
''' Row of view v_liquidacion_cia_devuelto.
''' </summary>
<EdmEntityTypeAttribute(NamespaceName:="gestionseltefenModel", Name:="v_liquidacion_cia_devuelto")>
<Serializable()>
<DataContractAttribute(IsReference:=True)>
Partial Public Class v_liquidacion_cia_devuelto
    Inherits EntityObject

#Region "Factory Method"

    ''' <summary>Sets the key and the columns that cannot be null.</summary>
    Public Shared Function Createv_liquidacion_cia_devuelto(idLiquidacionCia As Integer) As v_liquidacion_cia_devuelto
        ' The key is set through the property. A value of 0 on a new object matches the default,
        ' so the setter leaves it in place and raises no notifications. Any other value raises
        ' them, and no context is attached yet to track the change.
        Dim v_liquidacion_cia_devuelto As v_liquidacion_cia_devuelto = New v_liquidacion_cia_devuelto
        v_liquidacion_cia_devuelto.idLiquidacionCia = idLiquidacionCia
        Return v_liquidacion_cia_devuelto
    End Function

#End Region

#Region "Primitive Properties"

    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property idLiquidacionCia() As Integer
        Get
            Return _idLiquidacionCia
        End Get
        Set(value As Integer)
            ' A changed key on an object that is attached and not Added makes
            ' ReportPropertyChanging throw. An unchanged value skips the whole block.
            If (_idLiquidacionCia <> value) Then
                OnidLiquidacionCiaChanging(value)
                ReportPropertyChanging("idLiquidacionCia")
                _idLiquidacionCia = StructuralObject.SetValidValue(value, "idLiquidacionCia")
                ReportPropertyChanged("idLiquidacionCia")
                OnidLiquidacionCiaChanged()
            End If
        End Set
    End Property
    Private _idLiquidacionCia As Integer
    Partial Private Sub OnidLiquidacionCiaChanging(value As Integer)
    End Sub
    Partial Private Sub OnidLiquidacionCiaChanged()
    End Sub

#End Region

End Class
