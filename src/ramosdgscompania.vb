' Maps one ramosdgscompania row to an Entity Framework EntityObject with an integer key and an
' optional company id. The factory sets only the key and leaves idCompania as Nothing until it is
' assigned. Both setters store the value through SetValidValue between ReportPropertyChanging and
' ReportPropertyChanged, with partial hooks around them, so the change tracker sees each edit.
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization

''' <summary>
''' Entity for one supervisor line of a company.
''' </summary>
<EdmEntityTypeAttribute(NamespaceName:="gestionseltefenModel", Name:="ramosdgscompania")>
<Serializable()>
<DataContractAttribute(IsReference:=True)>
Partial Public Class ramosdgscompania
    Inherits EntityObject

#Region "Factory Method"

    ''' <summary>Sets the key and the columns that cannot be null.</summary>
    Public Shared Function Createramosdgscompania(idRamoDGSCompania As Integer) As ramosdgscompania
        Dim ramosdgscompania As ramosdgscompania = New ramosdgscompania
        ramosdgscompania.idRamoDGSCompania = idRamoDGSCompania
        Return ramosdgscompania
    End Function

#End Region

#Region "Primitive Properties"

    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property idRamoDGSCompania() As Integer
        Get
            Return _idRamoDGSCompania
        End Get
        Set(value As Integer)
            ' The key setter ignores a value equal to the current one; a new instance starts at 0.
            If (_idRamoDGSCompania <> value) Then
                OnidRamoDGSCompaniaChanging(value)
                ReportPropertyChanging("idRamoDGSCompania")
                _idRamoDGSCompania = StructuralObject.SetValidValue(value, "idRamoDGSCompania")
                ReportPropertyChanged("idRamoDGSCompania")
                OnidRamoDGSCompaniaChanged()
            End If
        End Set
    End Property
    Private _idRamoDGSCompania As Integer
    Partial Private Sub OnidRamoDGSCompaniaChanging(value As Integer)
    End Sub
    Partial Private Sub OnidRamoDGSCompaniaChanged()
    End Sub

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property idCompania() As Nullable(Of Integer)
        Get
            Return _idCompania
        End Get
        Set(value As Nullable(Of Integer))
            ' Unlike the key, idCompania has no equality check, so assigning the same company id,
            ' or Nothing twice, still raises both notifications and both hooks.
            OnidCompaniaChanging(value)
            ReportPropertyChanging("idCompania")
            ' SetValidValue returns the nullable value as is, including Nothing.
            _idCompania = StructuralObject.SetValidValue(value, "idCompania")
            ReportPropertyChanged("idCompania")
            OnidCompaniaChanged()
        End Set
    End Property
    Private _idCompania As Nullable(Of Integer)
    Partial Private Sub OnidCompaniaChanging(value As Nullable(Of Integer))
    End Sub
    Partial Private Sub OnidCompaniaChanged()
    End Sub

#End Region

End Class
