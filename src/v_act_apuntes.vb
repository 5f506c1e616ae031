' Maps a row of the v_act_apuntes view to an Entity Framework entity object whose only modeled
' column is the integer key idApunte. The shared factory creates an instance and stores the key
' through the property setter, which reports the change to the change tracker between two partial
' hooks.
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization

''' <summary>
''' Row of view v_act_apuntes.
''' </summary>
<EdmEntityTypeAttribute(NamespaceName:="gestionseltefenModel", Name:="v_act_apuntes")>
<Serializable()>
<DataContractAttribute(IsReference:=True)>
Partial Public Class v_act_apuntes
    Inherits EntityObject

#Region "Factory Method"

    ''' <summary>Sets the key and the columns that cannot be null.</summary>
    Public Shared Function Createv_act_apuntes(idApunte As Integer) As v_act_apuntes
        Dim v_act_apuntes As v_act_apuntes = New v_act_apuntes
        v_act_apuntes.idApunte = idApunte
        Return v_act_apuntes
    End Function

#End Region

#Region "Primitive Properties"

    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property idApunte() As Integer
        Get
            Return _idApunte
        End Get
        Set(value As Integer)
            ' The equality guard makes re-assigning the current idApunte do nothing, so no hooks
            ' run and no change is reported.
            If (_idApunte <> value) Then
                OnidApunteChanging(value)
                ReportPropertyChanging("idApunte")
                _idApunte = StructuralObject.SetValidValue(value, "idApunte")
                ReportPropertyChanged("idApunte")
                OnidApunteChanged()
            End If
        End Set
    End Property
    Private _idApunte As Integer
    Partial Private Sub OnidApunteChanging(value As Integer)
    End Sub
    Partial Private Sub OnidApunteChanged()
    End Sub

#End Region

End Class
