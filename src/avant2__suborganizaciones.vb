' Maps one row of the avant2__suborganizaciones entity set onto an Entity Framework EntityObject
' that holds only its key. The factory sets the key, and the setter wraps the store in partial
' hooks and change-tracker reports.
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization

''' <summary>
''' Entity for one row of avant2__suborganizaciones, referred to by subagentes.idSuborganizacion.
''' </summary>
<EdmEntityTypeAttribute(NamespaceName:="gestionseltefenModel", Name:="avant2__suborganizaciones")>
<Serializable()>
<DataContractAttribute(IsReference:=True)>
Partial Public Class avant2__suborganizaciones
    Inherits EntityObject

#Region "Factory Method"

    ''' <summary>Sets the key and the columns that cannot be null.</summary>
    Public Shared Function Createavant2__suborganizaciones(id As Long) As avant2__suborganizaciones
        Dim avant2__suborganizaciones As avant2__suborganizaciones = New avant2__suborganizaciones
        avant2__suborganizaciones.id = id
        Return avant2__suborganizaciones
    End Function

#End Region

#Region "Primitive Properties"

    ''' <summary>
    ''' The key is a Long, unlike the Integer keys of the other entities here, so code that looks up
    ''' this row must pass a Long value.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property id() As Long
        Get
            Return _id
        End Get
        Set(value As Long)
            ' Only a different value is stored and reported. Re-assigning the current key is a
            ' no-op.
            If (_id <> value) Then
                OnidChanging(value)
                ReportPropertyChanging("id")
                _id = StructuralObject.SetValidValue(value, "id")
                ReportPropertyChanged("id")
                OnidChanged()
            End If
        End Set
    End Property
    Private _id As Long
    Partial Private Sub OnidChanging(value As Long)
    End Sub
    Partial Private Sub OnidChanged()
    End Sub

#End Region

End Class
