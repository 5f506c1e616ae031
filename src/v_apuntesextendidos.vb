' Represents a row of the v_apuntesextendidos view as an Entity Framework entity object holding
' only the integer key idApunte. The setter reports a change only when the new id differs from the
' stored one, and the factory uses that setter to initialise the key.
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization

''' <summary>
''' Row of view v_apuntesextendidos.
''' </summary>
<EdmEntityTypeAttribute(NamespaceName:="gestionseltefenModel", Name:="v_apuntesextendidos")>
<Serializable()>
<DataContractAttribute(IsReference:=True)>
Partial Public Class v_apuntesextendidos
    Inherits EntityObject

#Region "Factory Method"

    ''' <summary>Sets the key and the columns that cannot be null.</summary>
    Public Shared Function Createv_apuntesextendidos(idApunte As Integer) As v_apuntesextendidos
        ' For example, Createv_apuntesextendidos(12) replaces the default 0 and raises both change
        ' reports, whereas an argument of 0 leaves the object exactly as built.
        Dim v_apuntesextendidos As v_apuntesextendidos = New v_apuntesextendidos
        v_apuntesextendidos.idApunte = idApunte
        Return v_apuntesextendidos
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
