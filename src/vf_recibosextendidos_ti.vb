' Entity Framework entity for a row of the vf_recibosextendidos_ti view, identified by idRecibo;
' the factory sets that key, and the setter passes each real change through the partial hooks and
' the EntityObject change reports.
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization

''' <summary>
''' Row of view vf_recibosextendidos_ti.
''' </summary>
<EdmEntityTypeAttribute(NamespaceName:="gestionseltefenModel", Name:="vf_recibosextendidos_ti")>
<Serializable()>
<DataContractAttribute(IsReference:=True)>
Partial Public Class vf_recibosextendidos_ti
    Inherits EntityObject

#Region "Factory Method"

    ''' <summary>Sets the key and the columns that cannot be null.</summary>
    Public Shared Function Createvf_recibosextendidos_ti(idRecibo As Integer) As vf_recibosextendidos_ti
        Dim vf_recibosextendidos_ti As vf_recibosextendidos_ti = New vf_recibosextendidos_ti
        vf_recibosextendidos_ti.idRecibo = idRecibo
        Return vf_recibosextendidos_ti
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
            ' Equal values stop here, so setting 5 on a key that is already 5 raises no hooks and
            ' no change report.
            If (_idRecibo <> value) Then
                OnidReciboChanging(value)
                ' The Changing and Changed reports bracket the assignment so that change tracking
                ' sees both the old and the new value.
                ReportPropertyChanging("idRecibo")
                _idRecibo = StructuralObject.SetValidValue(value, "idRecibo")
                ReportPropertyChanged("idRecibo")
                OnidReciboChanged()
            End If
        End Set
    End Property
    Private _idRecibo As Integer
    Partial Private Sub OnidReciboChanging(value As Integer)
    End Sub
    Partial Private Sub OnidReciboChanged()
    End Sub

#End Region

End Class
