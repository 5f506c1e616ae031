' Maps one ramosdgs row to an Entity Framework EntityObject that carries only its integer key
' idRamoDGS. Instances come from the factory, which routes the key through the tracked setter.
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization

''' <summary>
''' Entity for one line of the insurance supervisor.
''' </summary>
<EdmEntityTypeAttribute(NamespaceName:="gestionseltefenModel", Name:="ramosdgs")>
<Serializable()>
<DataContractAttribute(IsReference:=True)>
Partial Public Class ramosdgs
    Inherits EntityObject

#Region "Factory Method"

    ''' <summary>Sets the key and the columns that cannot be null.</summary>
    Public Shared Function Createramosdgs(idRamoDGS As Integer) As ramosdgs
        Dim ramosdgs As ramosdgs = New ramosdgs
        ramosdgs.idRamoDGS = idRamoDGS
        Return ramosdgs
    End Function

#End Region

#Region "Primitive Properties"

    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property idRamoDGS() As Integer
        Get
            Return _idRamoDGS
        End Get
        Set(value As Integer)
            ' A repeated key is ignored here, so no change notification or partial hook fires for
            ' it.
            If (_idRamoDGS <> value) Then
                OnidRamoDGSChanging(value)
                ReportPropertyChanging("idRamoDGS")
                _idRamoDGS = StructuralObject.SetValidValue(value, "idRamoDGS")
                ReportPropertyChanged("idRamoDGS")
                OnidRamoDGSChanged()
            End If
        End Set
    End Property
    ''' <summary>
    ''' Holds the key directly. Assignments to it skip change tracking, so code outside the property
    ''' should set idRamoDGS instead.
    ''' </summary>
    Private _idRamoDGS As Integer
    Partial Private Sub OnidRamoDGSChanging(value As Integer)
    End Sub
    Partial Private Sub OnidRamoDGSChanged()
    End Sub

#End Region

End Class
