Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization

''' <summary>
''' Entity for one e-invoice register record. idAplicacion is the id of the record it was sent for
''' and Estado holds a liquidacionesagentes.EstadoVerifactuEnum value.
''' </summary>
<EdmEntityTypeAttribute(NamespaceName:="gestionseltefenModel", Name:="registrosverifactu")>
<Serializable()>
<DataContractAttribute(IsReference:=True)>
Partial Public Class registrosverifactu
    Inherits EntityObject

#Region "Factory Method"

    ''' <summary>Sets the key and the columns that cannot be null.</summary>
    Public Shared Function Createregistrosverifactu(idRegistro As Integer, idAplicacion As Integer, estado As Integer) As registrosverifactu
        Dim registrosverifactu As registrosverifactu = New registrosverifactu
        registrosverifactu.idRegistro = idRegistro
        registrosverifactu.idAplicacion = idAplicacion
        registrosverifactu.Estado = estado
        Return registrosverifactu
    End Function

#End Region

#Region "Primitive Properties"

    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property idRegistro() As Integer
        Get
            Return _idRegistro
        End Get
        Set(value As Integer)
            If (_idRegistro <> value) Then
                OnidRegistroChanging(value)
                ReportPropertyChanging("idRegistro")
                _idRegistro = StructuralObject.SetValidValue(value, "idRegistro")
                ReportPropertyChanged("idRegistro")
                OnidRegistroChanged()
            End If
        End Set
    End Property
    Private _idRegistro As Integer
    Partial Private Sub OnidRegistroChanging(value As Integer)
    End Sub
    Partial Private Sub OnidRegistroChanged()
    End Sub

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property idAplicacion() As Integer
        Get
            Return _idAplicacion
        End Get
        Set(value As Integer)
            OnidAplicacionChanging(value)
            ReportPropertyChanging("idAplicacion")
            _idAplicacion = StructuralObject.SetValidValue(value, "idAplicacion")
            ReportPropertyChanged("idAplicacion")
            OnidAplicacionChanged()
        End Set
    End Property
    Private _idAplicacion As Integer
    Partial Private Sub OnidAplicacionChanging(value As Integer)
    End Sub
    Partial Private Sub OnidAplicacionChanged()
    End Sub

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property Estado() As Integer
        Get
            Return _Estado
        End Get
        Set(value As Integer)
            OnEstadoChanging(value)
            ReportPropertyChanging("Estado")
            _Estado = StructuralObject.SetValidValue(value, "Estado")
            ReportPropertyChanged("Estado")
            OnEstadoChanged()
        End Set
    End Property
    Private _Estado As Integer
    Partial Private Sub OnEstadoChanging(value As Integer)
    End Sub
    Partial Private Sub OnEstadoChanged()
    End Sub

#End Region

End Class
