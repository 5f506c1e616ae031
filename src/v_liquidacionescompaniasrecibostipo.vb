' Maps a row of view v_liquidacionescompaniasrecibostipo onto an Entity Framework object whose
' only mapped column, idLiquidacionesCiaRecibo, is its entity key.
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization

''' <summary>
''' Row of view v_liquidacionescompaniasrecibostipo.
''' </summary>
<EdmEntityTypeAttribute(NamespaceName:="gestionseltefenModel", Name:="v_liquidacionescompaniasrecibostipo")>
<Serializable()>
<DataContractAttribute(IsReference:=True)>
Partial Public Class v_liquidacionescompaniasrecibostipo
    Inherits EntityObject

#Region "Factory Method"

    ''' <summary>Sets the key and the columns that cannot be null.</summary>
    Public Shared Function Createv_liquidacionescompaniasrecibostipo(idLiquidacionesCiaRecibo As Integer) As v_liquidacionescompaniasrecibostipo
        ' Only the key is required, so the factory takes just that. The returned object stays
        ' detached until a context adds or attaches it.
        Dim v_liquidacionescompaniasrecibostipo As v_liquidacionescompaniasrecibostipo = New v_liquidacionescompaniasrecibostipo
        v_liquidacionescompaniasrecibostipo.idLiquidacionesCiaRecibo = idLiquidacionesCiaRecibo
        Return v_liquidacionescompaniasrecibostipo
    End Function

#End Region

#Region "Primitive Properties"

    ''' <summary>
    ''' Each row the view returns needs a distinct idLiquidacionesCiaRecibo, because in a tracking
    ''' query rows sharing a value become one object.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property idLiquidacionesCiaRecibo() As Integer
        Get
            Return _idLiquidacionesCiaRecibo
        End Get
        Set(value As Integer)
            ' Skips notification when the value is unchanged. Changing the key of an attached
            ' object that is not Added makes ReportPropertyChanging throw.
            If (_idLiquidacionesCiaRecibo <> value) Then
                OnidLiquidacionesCiaReciboChanging(value)
                ReportPropertyChanging("idLiquidacionesCiaRecibo")
                ' For an Integer, SetValidValue returns the value unchanged. The partial hooks
                ' around it do nothing unless another part of the class implements them.
                _idLiquidacionesCiaRecibo = StructuralObject.SetValidValue(value, "idLiquidacionesCiaRecibo")
                ReportPropertyChanged("idLiquidacionesCiaRecibo")
                OnidLiquidacionesCiaReciboChanged()
            End If
        End Set
    End Property
    Private _idLiquidacionesCiaRecibo As Integer
    Partial Private Sub OnidLiquidacionesCiaReciboChanging(value As Integer)
    End Sub
    Partial Private Sub OnidLiquidacionesCiaReciboChanged()
    End Sub

#End Region

End Class
