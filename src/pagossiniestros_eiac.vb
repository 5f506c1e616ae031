' Maps one row of the pagossiniestros_eiac table to an Entity Framework EntityObject that holds a
' payment key and the nullable id of the claim it belongs to. Setters report each assignment to
' the context's change tracker around StructuralObject.SetValidValue and call partial Changing and
' Changed hooks, so edits on an attached payment are saved by the context.
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization

''' <summary>
''' Entity for one payment of an EIAC claim.
''' </summary>
<EdmEntityTypeAttribute(NamespaceName:="gestionseltefenModel", Name:="pagossiniestros_eiac")>
<Serializable()>
<DataContractAttribute(IsReference:=True)>
Partial Public Class pagossiniestros_eiac
    Inherits EntityObject

#Region "Factory Method"

    ''' <summary>Sets the key and the columns that cannot be null.</summary>
    Public Shared Function Createpagossiniestros_eiac(idPago As Integer) As pagossiniestros_eiac
        ' Only idPago is set; idSiniestroEIAC starts as Nothing.
        Dim pagossiniestros_eiac As pagossiniestros_eiac = New pagossiniestros_eiac
        pagossiniestros_eiac.idPago = idPago
        Return pagossiniestros_eiac
    End Function

#End Region

#Region "Primitive Properties"

    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property idPago() As Integer
        Get
            Return _idPago
        End Get
        Set(value As Integer)
            ' The key setter does nothing when given its current value, so no change is reported.
            If (_idPago <> value) Then
                OnidPagoChanging(value)
                ReportPropertyChanging("idPago")
                _idPago = StructuralObject.SetValidValue(value, "idPago")
                ReportPropertyChanged("idPago")
                OnidPagoChanged()
            End If
        End Set
    End Property
    Private _idPago As Integer
    Partial Private Sub OnidPagoChanging(value As Integer)
    End Sub
    Partial Private Sub OnidPagoChanged()
    End Sub

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property idSiniestroEIAC() As Nullable(Of Integer)
        Get
            Return _idSiniestroEIAC
        End Get
        Set(value As Nullable(Of Integer))
            OnidSiniestroEIACChanging(value)
            ReportPropertyChanging("idSiniestroEIAC")
            ' The claim id is stored as given, without checking that the claim exists; Nothing
            ' leaves the payment unlinked, and any mismatch is left to the database on save.
            _idSiniestroEIAC = StructuralObject.SetValidValue(value, "idSiniestroEIAC")
            ReportPropertyChanged("idSiniestroEIAC")
            OnidSiniestroEIACChanged()
        End Set
    End Property
    ''' <summary>
    ''' Backing field; HasValue tells whether a claim is linked.
    ''' </summary>
    Private _idSiniestroEIAC As Nullable(Of Integer)
    Partial Private Sub OnidSiniestroEIACChanging(value As Nullable(Of Integer))
    End Sub
    Partial Private Sub OnidSiniestroEIACChanged()
    End Sub

#End Region

End Class
