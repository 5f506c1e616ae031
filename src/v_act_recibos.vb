' Maps a row of the v_act_recibos view to an Entity Framework entity object with one modeled
' property, the integer key idRecibo, which is set either directly or through the shared factory.
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization

''' <summary>
''' Row of view v_act_recibos.
''' </summary>
<EdmEntityTypeAttribute(NamespaceName:="gestionseltefenModel", Name:="v_act_recibos")>
<Serializable()>
<DataContractAttribute(IsReference:=True)>
Partial Public Class v_act_recibos
    Inherits EntityObject

#Region "Factory Method"

    ''' <summary>Sets the key and the columns that cannot be null.</summary>
    Public Shared Function Createv_act_recibos(idRecibo As Integer) As v_act_recibos
        Dim v_act_recibos As v_act_recibos = New v_act_recibos
        v_act_recibos.idRecibo = idRecibo
        Return v_act_recibos
    End Function

#End Region

#Region "Primitive Properties"

    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property idRecibo() As Integer
        Get
            Return _idRecibo
        End Get
        Set(value As Integer)
            If (_idRecibo <> value) Then
                OnidReciboChanging(value)
                ' ReportPropertyChanging runs before the field is written and
                ' ReportPropertyChanged after it, giving the change tracker a paired notice around
                ' the new idRecibo.
                ReportPropertyChanging("idRecibo")
                _idRecibo = StructuralObject.SetValidValue(value, "idRecibo")
                ReportPropertyChanged("idRecibo")
                OnidReciboChanged()
            End If
        End Set
    End Property
    ''' <summary>
    ''' Backing field, which stays 0 until the setter or the factory assigns an id.
    ''' </summary>
    Private _idRecibo As Integer
    Partial Private Sub OnidReciboChanging(value As Integer)
    End Sub
    Partial Private Sub OnidReciboChanged()
    End Sub

#End Region

End Class
