' Maps one row of the pagostelematicos table to an Entity Framework EntityObject that holds an
' online-payment key and a nullable receipt id. Each setter calls its partial Changing hook,
' notifies the context's tracker, validates through StructuralObject.SetValidValue, notifies again
' and calls its Changed hook, so changes on an attached instance are written by SaveChanges.
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization

''' <summary>
''' Entity for one online payment of a receipt.
''' </summary>
<EdmEntityTypeAttribute(NamespaceName:="gestionseltefenModel", Name:="pagostelematicos")>
<Serializable()>
<DataContractAttribute(IsReference:=True)>
Partial Public Class pagostelematicos
    Inherits EntityObject

#Region "Factory Method"

    ''' <summary>Sets the key and the columns that cannot be null.</summary>
    Public Shared Function Createpagostelematicos(idPagoTelematico As Integer) As pagostelematicos
        ' Only the key is set; idRecibo stays Nothing until it is assigned.
        Dim pagostelematicos As pagostelematicos = New pagostelematicos
        pagostelematicos.idPagoTelematico = idPagoTelematico
        Return pagostelematicos
    End Function

#End Region

#Region "Primitive Properties"

    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property idPagoTelematico() As Integer
        Get
            Return _idPagoTelematico
        End Get
        Set(value As Integer)
            ' When the key already equals value, the setter skips the hooks and notifications
            ' entirely.
            If (_idPagoTelematico <> value) Then
                OnidPagoTelematicoChanging(value)
                ReportPropertyChanging("idPagoTelematico")
                _idPagoTelematico = StructuralObject.SetValidValue(value, "idPagoTelematico")
                ReportPropertyChanged("idPagoTelematico")
                OnidPagoTelematicoChanged()
            End If
        End Set
    End Property
    Private _idPagoTelematico As Integer
    Partial Private Sub OnidPagoTelematicoChanging(value As Integer)
    End Sub
    Partial Private Sub OnidPagoTelematicoChanged()
    End Sub

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property idRecibo() As Nullable(Of Integer)
        Get
            Return _idRecibo
        End Get
        Set(value As Nullable(Of Integer))
            OnidReciboChanging(value)
            ReportPropertyChanging("idRecibo")
            ' idRecibo is a bare nullable id with no navigation property, so the receipt is not
            ' loaded here; the setter reports every assignment, including the same value.
            _idRecibo = StructuralObject.SetValidValue(value, "idRecibo")
            ReportPropertyChanged("idRecibo")
            OnidReciboChanged()
        End Set
    End Property
    Private _idRecibo As Nullable(Of Integer)
    Partial Private Sub OnidReciboChanging(value As Nullable(Of Integer))
    End Sub
    Partial Private Sub OnidReciboChanged()
    End Sub

#End Region

End Class
