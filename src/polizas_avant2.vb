' Maps one polizas_avant2 row to an Entity Framework EntityObject whose only mapped column is the
' integer key idPoliza. The factory builds an instance and sets the key through the tracked
' property setter.
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization

''' <summary>
''' Entity for one row of polizas_avant2.
''' </summary>
<EdmEntityTypeAttribute(NamespaceName:="gestionseltefenModel", Name:="polizas_avant2")>
<Serializable()>
<DataContractAttribute(IsReference:=True)>
Partial Public Class polizas_avant2
    Inherits EntityObject

#Region "Factory Method"

    ''' <summary>Sets the key and the columns that cannot be null.</summary>
    Public Shared Function Createpolizas_avant2(idPoliza As Integer) As polizas_avant2
        Dim polizas_avant2 As polizas_avant2 = New polizas_avant2
        polizas_avant2.idPoliza = idPoliza
        Return polizas_avant2
    End Function

#End Region

#Region "Primitive Properties"

    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property idPoliza() As Integer
        Get
            Return _idPoliza
        End Get
        Set(value As Integer)
            If (_idPoliza <> value) Then
                OnidPolizaChanging(value)
                ' ReportPropertyChanging must come before the field write and
                ' ReportPropertyChanged after it, so the change tracker sees the old value and
                ' then the new one.
                ReportPropertyChanging("idPoliza")
                _idPoliza = StructuralObject.SetValidValue(value, "idPoliza")
                ReportPropertyChanged("idPoliza")
                OnidPolizaChanged()
            End If
        End Set
    End Property
    ''' <summary>
    ''' Backing field for the key; writing it directly bypasses change notification.
    ''' </summary>
    Private _idPoliza As Integer
    Partial Private Sub OnidPolizaChanging(value As Integer)
    End Sub
    Partial Private Sub OnidPolizaChanged()
    End Sub

#End Region

End Class
