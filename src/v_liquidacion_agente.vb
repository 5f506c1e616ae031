' Represents a row of the v_liquidacion_agente view as an Entity Framework entity object whose
' only modeled column is the integer key idLiquidacionAgente. The factory builds the instance and
' sets the key through the property setter, which reports a change only when the id actually
' differs.
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization

''' <summary>
''' Row of view v_liquidacion_agente.
''' </summary>
<EdmEntityTypeAttribute(NamespaceName:="gestionseltefenModel", Name:="v_liquidacion_agente")>
<Serializable()>
<DataContractAttribute(IsReference:=True)>
Partial Public Class v_liquidacion_agente
    Inherits EntityObject

#Region "Factory Method"

    ''' <summary>Sets the key and the columns that cannot be null.</summary>
    Public Shared Function Createv_liquidacion_agente(idLiquidacionAgente As Integer) As v_liquidacion_agente
        Dim v_liquidacion_agente As v_liquidacion_agente = New v_liquidacion_agente
        ' Because the new object starts at 0, Createv_liquidacion_agente(0) triggers no hooks or
        ' reports, while Createv_liquidacion_agente(25) triggers both.
        v_liquidacion_agente.idLiquidacionAgente = idLiquidacionAgente
        Return v_liquidacion_agente
    End Function

#End Region

#Region "Primitive Properties"

    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property idLiquidacionAgente() As Integer
        Get
            Return _idLiquidacionAgente
        End Get
        Set(value As Integer)
            If (_idLiquidacionAgente <> value) Then
                OnidLiquidacionAgenteChanging(value)
                ' The reports stay in this order around the write: Changing before the field is
                ' updated and Changed after it.
                ReportPropertyChanging("idLiquidacionAgente")
                _idLiquidacionAgente = StructuralObject.SetValidValue(value, "idLiquidacionAgente")
                ReportPropertyChanged("idLiquidacionAgente")
                OnidLiquidacionAgenteChanged()
            End If
        End Set
    End Property
    Private _idLiquidacionAgente As Integer
    Partial Private Sub OnidLiquidacionAgenteChanging(value As Integer)
    End Sub
    Partial Private Sub OnidLiquidacionAgenteChanged()
    End Sub

#End Region

End Class
