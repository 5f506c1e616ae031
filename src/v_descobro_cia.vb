' Represents a row of the v_descobro_cia view as an Entity Framework entity object carrying only
' its integer key idRecibo. Its factory stores that key through the property setter, so the first
' key write follows the same report-and-hook sequence as any later change.
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization

''' <summary>
''' Row of view v_descobro_cia.
''' </summary>
<EdmEntityTypeAttribute(NamespaceName:="gestionseltefenModel", Name:="v_descobro_cia")>
<Serializable()>
<DataContractAttribute(IsReference:=True)>
Partial Public Class v_descobro_cia
    Inherits EntityObject

#Region "Factory Method"

    ''' <summary>Sets the key and the columns that cannot be null.</summary>
    Public Shared Function Createv_descobro_cia(idRecibo As Integer) As v_descobro_cia
        Dim v_descobro_cia As v_descobro_cia = New v_descobro_cia
        v_descobro_cia.idRecibo = idRecibo
        Return v_descobro_cia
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
            ' Writing the id the object already holds is skipped entirely: neither hook runs and
            ' no change is reported.
            If (_idRecibo <> value) Then
                OnidReciboChanging(value)
                ReportPropertyChanging("idRecibo")
                _idRecibo = StructuralObject.SetValidValue(value, "idRecibo")
                ReportPropertyChanged("idRecibo")
                OnidReciboChanged()
            End If
        End Set
    End Property
    ''' <summary>
    ''' Starts at 0 in every new instance.
    ''' </summary>
    Private _idRecibo As Integer
    Partial Private Sub OnidReciboChanging(value As Integer)
    End Sub
    Partial Private Sub OnidReciboChanged()
    End Sub

#End Region

End Class
