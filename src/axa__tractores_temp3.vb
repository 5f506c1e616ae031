' Represents one axa__tractores_temp3 row as an EntityObject carrying just its integer key id; the
' setter reports each real change to the context that tracks the object.
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization

''' <summary>
''' Entity for one row of axa__tractores_temp3.
''' </summary>
<EdmEntityTypeAttribute(NamespaceName:="gestionseltefenModel", Name:="axa__tractores_temp3")>
<Serializable()>
<DataContractAttribute(IsReference:=True)>
Partial Public Class axa__tractores_temp3
    Inherits EntityObject

#Region "Factory Method"

    ''' <summary>Sets the key and the columns that cannot be null.</summary>
    Public Shared Function Createaxa__tractores_temp3(id As Integer) As axa__tractores_temp3
        Dim axa__tractores_temp3 As axa__tractores_temp3 = New axa__tractores_temp3
        ' Assigns through the property, so for any id other than 0 the hooks and tracker reports
        ' run; 0 already equals the field default and is skipped.
        axa__tractores_temp3.id = id
        Return axa__tractores_temp3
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
            If (_id <> value) Then
                ' The partial hook runs before ReportPropertyChanging, while _id still holds the
                ' old value; with no implementing declaration the call does nothing.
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
