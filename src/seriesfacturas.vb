' Maps one invoice series row to an Entity Framework EntityObject with two columns, a required
' integer key and an optional Serie text. Createseriesfacturas sets the key. Each setter runs its
' partial Changing hook, reports the change to the tracker, stores the validated value, reports
' completion and then runs the Changed hook. The hooks are empty unless another partial
' declaration fills them.
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization

''' <summary>
''' Entity for one invoice series.
''' </summary>
<EdmEntityTypeAttribute(NamespaceName:="gestionseltefenModel", Name:="seriesfacturas")>
<Serializable()>
<DataContractAttribute(IsReference:=True)>
Partial Public Class seriesfacturas
    Inherits EntityObject

#Region "Factory Method"

    ''' <summary>Sets the key and the columns that cannot be null.</summary>
    Public Shared Function Createseriesfacturas(idSerieFactura As Integer) As seriesfacturas
        Dim seriesfacturas As seriesfacturas = New seriesfacturas
        ' Serie is left Nothing, which its nullable mapping permits.
        seriesfacturas.idSerieFactura = idSerieFactura
        Return seriesfacturas
    End Function

#End Region

#Region "Primitive Properties"

    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property idSerieFactura() As Integer
        Get
            Return _idSerieFactura
        End Get
        Set(value As Integer)
            ' Equal values are skipped, so an attached entity's key is never reported as changing
            ' when it has not changed. Such a report would be rejected for a key.
            If (_idSerieFactura <> value) Then
                OnidSerieFacturaChanging(value)
                ReportPropertyChanging("idSerieFactura")
                _idSerieFactura = StructuralObject.SetValidValue(value, "idSerieFactura")
                ReportPropertyChanged("idSerieFactura")
                OnidSerieFacturaChanged()
            End If
        End Set
    End Property
    Private _idSerieFactura As Integer
    Partial Private Sub OnidSerieFacturaChanging(value As Integer)
    End Sub
    Partial Private Sub OnidSerieFacturaChanged()
    End Sub

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Serie() As String
        Get
            Return _Serie
        End Get
        Set(value As String)
            OnSerieChanging(value)
            ReportPropertyChanging("Serie")
            ' True lets Serie be Nothing. The setter has no equality check, so writing the same
            ' text again still marks the property changed.
            _Serie = StructuralObject.SetValidValue(value, True, "Serie")
            ReportPropertyChanged("Serie")
            OnSerieChanged()
        End Set
    End Property
    Private _Serie As String
    Partial Private Sub OnSerieChanging(value As String)
    End Sub
    Partial Private Sub OnSerieChanged()
    End Sub

#End Region

End Class
