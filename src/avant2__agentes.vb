' Maps one row of the avant2__agentes entity set onto an Entity Framework EntityObject that holds
' only its integer key. The factory sets that key, and the setter reports any real change to the
' object context around storing it.
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization

''' <summary>
''' Entity for one row of avant2__agentes.
''' </summary>
<EdmEntityTypeAttribute(NamespaceName:="gestionseltefenModel", Name:="avant2__agentes")>
<Serializable()>
<DataContractAttribute(IsReference:=True)>
Partial Public Class avant2__agentes
    Inherits EntityObject

#Region "Factory Method"

    ''' <summary>Sets the key and the columns that cannot be null.</summary>
    Public Shared Function Createavant2__agentes(id As Integer) As avant2__agentes
        Dim avant2__agentes As avant2__agentes = New avant2__agentes
        avant2__agentes.id = id
        Return avant2__agentes
    End Function

#End Region

#Region "Primitive Properties"

    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property id() As Integer
        Get
            Return _id
        End Get
        Set(value As Integer)
            ' Equal values are skipped. For example, Createavant2__agentes(0) changes nothing,
            ' because the field already starts at 0, and so no hooks run and no report is made.
            If (_id <> value) Then
                OnidChanging(value)
                ReportPropertyChanging("id")
                _id = StructuralObject.SetValidValue(value, "id")
                ReportPropertyChanged("id")
                OnidChanged()
            End If
        End Set
    End Property
    Private _id As Integer
    Partial Private Sub OnidChanging(value As Integer)
    End Sub
    Partial Private Sub OnidChanged()
    End Sub

#End Region

End Class
