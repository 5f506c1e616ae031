' Represents a row of the v_act_polizassg view as an Entity Framework entity object that carries
' just its integer key idPoliza. The factory builds the object and assigns the key through the
' setter, so creation goes through the same change reporting as any later assignment.
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization

''' <summary>
''' Row of view v_act_polizassg.
''' </summary>
<EdmEntityTypeAttribute(NamespaceName:="gestionseltefenModel", Name:="v_act_polizassg")>
<Serializable()>
<DataContractAttribute(IsReference:=True)>
Partial Public Class v_act_polizassg
    Inherits EntityObject

#Region "Factory Method"

    ''' <summary>Sets the key and the columns that cannot be null.</summary>
    Public Shared Function Createv_act_polizassg(idPoliza As Integer) As v_act_polizassg
        Dim v_act_polizassg As v_act_polizassg = New v_act_polizassg
        v_act_polizassg.idPoliza = idPoliza
        Return v_act_polizassg
    End Function

#End Region

#Region "Primitive Properties"

    ''' <summary>
    ''' EntityKeyProperty marks idPoliza as the key that identifies this row in the model, and
    ''' IsNullable:=False declares that it always holds a value.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property idPoliza() As Integer
        Get
            Return _idPoliza
        End Get
        Set(value As Integer)
            ' Only a different id gets past this check, and re-assigning the stored one is silent.
            If (_idPoliza <> value) Then
                OnidPolizaChanging(value)
                ReportPropertyChanging("idPoliza")
                _idPoliza = StructuralObject.SetValidValue(value, "idPoliza")
                ReportPropertyChanged("idPoliza")
                OnidPolizaChanged()
            End If
        End Set
    End Property
    Private _idPoliza As Integer
    Partial Private Sub OnidPolizaChanging(value As Integer)
    End Sub
    Partial Private Sub OnidPolizaChanged()
    End Sub

#End Region

End Class
