' Maps one row of the registrosverifactu entity type to an Entity Framework EntityObject: an
' integer key, two required integers, and a set of nullable integer, date and string columns. The
' factory returns a detached instance with every non-nullable column filled. It assigns through
' the public setters, so each value passes the same hooks and change notifications as any later
' edit. Once a context tracks the object, every setter reports to it before and after storing.
' Only the key setter skips this when the value is unchanged.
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
        ' A new instance starts with all three integers at 0 and every nullable column as Nothing.
        ' Passing 0 for the key leaves the key setter idle, while idAplicacion and Estado raise
        ' notifications for whatever value they receive, 0 included.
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
            ' The equality check keeps a same-value assignment from reaching
            ' ReportPropertyChanging. On an entity a context already tracks, Entity Framework can
            ' reject a real key change at that call, so the key is best set before the object is
            ' attached.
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
            ' The column is required in the model, yet this setter has no guard. Integer cannot be
            ' Nothing, so SetValidValue returns the value as given, and any number, including 0 or
            ' a negative, is stored.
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
            ' Stored as a plain Integer. Nothing here checks that the number is a defined member
            ' of the enum named in the class comment, so any Integer, in range or not, is kept as
            ' is.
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

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property idRespuestaVerifactu() As Nullable(Of Integer)
        Get
            Return _idRespuestaVerifactu
        End Get
        Set(value As Nullable(Of Integer))
            ' Nothing means no value and is passed through SetValidValue unchanged. Test HasValue
            ' before reading .Value, which throws InvalidOperationException when the value is
            ' empty.
            OnidRespuestaVerifactuChanging(value)
            ReportPropertyChanging("idRespuestaVerifactu")
            _idRespuestaVerifactu = StructuralObject.SetValidValue(value, "idRespuestaVerifactu")
            ReportPropertyChanged("idRespuestaVerifactu")
            OnidRespuestaVerifactuChanged()
        End Set
    End Property
    Private _idRespuestaVerifactu As Nullable(Of Integer)
    Partial Private Sub OnidRespuestaVerifactuChanging(value As Nullable(Of Integer))
    End Sub
    Partial Private Sub OnidRespuestaVerifactuChanged()
    End Sub

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Operacion() As Nullable(Of Integer)
        Get
            Return _Operacion
        End Get
        Set(value As Nullable(Of Integer))
            ' Like TipoFactura below, this is a raw Nullable(Of Integer) with no range check, so
            ' the meaning of each number rests with the code that writes it.
            OnOperacionChanging(value)
            ReportPropertyChanging("Operacion")
            _Operacion = StructuralObject.SetValidValue(value, "Operacion")
            ReportPropertyChanged("Operacion")
            OnOperacionChanged()
        End Set
    End Property
    Private _Operacion As Nullable(Of Integer)
    Partial Private Sub OnOperacionChanging(value As Nullable(Of Integer))
    End Sub
    Partial Private Sub OnOperacionChanged()
    End Sub

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property TipoFactura() As Nullable(Of Integer)
        Get
            Return _TipoFactura
        End Get
        Set(value As Nullable(Of Integer))
            OnTipoFacturaChanging(value)
            ReportPropertyChanging("TipoFactura")
            _TipoFactura = StructuralObject.SetValidValue(value, "TipoFactura")
            ReportPropertyChanged("TipoFactura")
            OnTipoFacturaChanged()
        End Set
    End Property
    Private _TipoFactura As Nullable(Of Integer)
    Partial Private Sub OnTipoFacturaChanging(value As Nullable(Of Integer))
    End Sub
    Partial Private Sub OnTipoFacturaChanged()
    End Sub

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property FechaGeneracion() As Nullable(Of Date)
        Get
            Return _FechaGeneracion
        End Get
        Set(value As Nullable(Of Date))
            ' SetValidValue returns the Nullable(Of Date) unchanged, so the entity itself does no
            ' time-zone conversion or rounding.
            OnFechaGeneracionChanging(value)
            ReportPropertyChanging("FechaGeneracion")
            _FechaGeneracion = StructuralObject.SetValidValue(value, "FechaGeneracion")
            ReportPropertyChanged("FechaGeneracion")
            OnFechaGeneracionChanged()
        End Set
    End Property
    Private _FechaGeneracion As Nullable(Of Date)
    Partial Private Sub OnFechaGeneracionChanging(value As Nullable(Of Date))
    End Sub
    Partial Private Sub OnFechaGeneracionChanged()
    End Sub

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property idRegistroAnterior() As Nullable(Of Integer)
        Get
            Return _idRegistroAnterior
        End Get
        Set(value As Nullable(Of Integer))
            ' Like idRegistroCorreccion, this is a bare nullable id. The class declares no
            ' navigation properties, so the context neither loads nor checks the row it names, and
            ' an id with no matching row is not caught here.
            OnidRegistroAnteriorChanging(value)
            ReportPropertyChanging("idRegistroAnterior")
            _idRegistroAnterior = StructuralObject.SetValidValue(value, "idRegistroAnterior")
            ReportPropertyChanged("idRegistroAnterior")
            OnidRegistroAnteriorChanged()
        End Set
    End Property
    Private _idRegistroAnterior As Nullable(Of Integer)
    Partial Private Sub OnidRegistroAnteriorChanging(value As Nullable(Of Integer))
    End Sub
    Partial Private Sub OnidRegistroAnteriorChanged()
    End Sub

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Huella() As String
        Get
            Return _Huella
        End Get
        Set(value As String)
            OnHuellaChanging(value)
            ReportPropertyChanging("Huella")
            ' The True argument tells SetValidValue the column allows null, so Nothing is stored;
            ' with False it would throw ConstraintException on Nothing. Empty and long strings
            ' both pass, since no length is checked here.
            _Huella = StructuralObject.SetValidValue(value, True, "Huella")
            ReportPropertyChanged("Huella")
            OnHuellaChanged()
        End Set
    End Property
    Private _Huella As String
    Partial Private Sub OnHuellaChanging(value As String)
    End Sub
    Partial Private Sub OnHuellaChanged()
    End Sub

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property FechaEncadenado() As Nullable(Of Date)
        Get
            Return _FechaEncadenado
        End Get
        Set(value As Nullable(Of Date))
            ' This date is separate from FechaGeneracion. Both are optional and neither setter
            ' compares them, so any order between the two dates is up to the caller.
            OnFechaEncadenadoChanging(value)
            ReportPropertyChanging("FechaEncadenado")
            _FechaEncadenado = StructuralObject.SetValidValue(value, "FechaEncadenado")
            ReportPropertyChanged("FechaEncadenado")
            OnFechaEncadenadoChanged()
        End Set
    End Property
    Private _FechaEncadenado As Nullable(Of Date)
    Partial Private Sub OnFechaEncadenadoChanging(value As Nullable(Of Date))
    End Sub
    Partial Private Sub OnFechaEncadenadoChanged()
    End Sub

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property ErrorVerifactu() As String
        Get
            Return _ErrorVerifactu
        End Get
        Set(value As String)
            OnErrorVerifactuChanging(value)
            ReportPropertyChanging("ErrorVerifactu")
            ' Follows the same nullable-string rule as Huella. Nothing and an empty string are
            ' both accepted and kept distinct, so a check for no error text may need to handle
            ' both.
            _ErrorVerifactu = StructuralObject.SetValidValue(value, True, "ErrorVerifactu")
            ReportPropertyChanged("ErrorVerifactu")
            OnErrorVerifactuChanged()
        End Set
    End Property
    Private _ErrorVerifactu As String
    Partial Private Sub OnErrorVerifactuChanging(value As String)
    End Sub
    Partial Private Sub OnErrorVerifactuChanged()
    End Sub

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Aplicacion() As Nullable(Of Integer)
        Get
            Return _Aplicacion
        End Get
        Set(value As Nullable(Of Integer))
            ' This is not the same column as the required idAplicacion. It is nullable and
            ' independent, and no code here keeps the two in step.
            OnAplicacionChanging(value)
            ReportPropertyChanging("Aplicacion")
            _Aplicacion = StructuralObject.SetValidValue(value, "Aplicacion")
            ReportPropertyChanged("Aplicacion")
            OnAplicacionChanged()
        End Set
    End Property
    Private _Aplicacion As Nullable(Of Integer)
    Partial Private Sub OnAplicacionChanging(value As Nullable(Of Integer))
    End Sub
    Partial Private Sub OnAplicacionChanged()
    End Sub

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property OtrosDatos() As String
        Get
            Return _OtrosDatos
        End Get
        Set(value As String)
            OnOtrosDatosChanging(value)
            ReportPropertyChanging("OtrosDatos")
            ' Free-form nullable text, passed through SetValidValue with null allowed and with no
            ' length or format check.
            _OtrosDatos = StructuralObject.SetValidValue(value, True, "OtrosDatos")
            ReportPropertyChanged("OtrosDatos")
            OnOtrosDatosChanged()
        End Set
    End Property
    Private _OtrosDatos As String
    Partial Private Sub OnOtrosDatosChanging(value As String)
    End Sub
    Partial Private Sub OnOtrosDatosChanged()
    End Sub

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property idRegistroCorreccion() As Nullable(Of Integer)
        Get
            Return _idRegistroCorreccion
        End Get
        Set(value As Nullable(Of Integer))
            OnidRegistroCorreccionChanging(value)
            ReportPropertyChanging("idRegistroCorreccion")
            ' Setting this or any other nullable column, even to its current value, raises both
            ' notifications, since only the key setter compares first.
            _idRegistroCorreccion = StructuralObject.SetValidValue(value, "idRegistroCorreccion")
            ReportPropertyChanged("idRegistroCorreccion")
            OnidRegistroCorreccionChanged()
        End Set
    End Property
    Private _idRegistroCorreccion As Nullable(Of Integer)
    Partial Private Sub OnidRegistroCorreccionChanging(value As Nullable(Of Integer))
    End Sub
    Partial Private Sub OnidRegistroCorreccionChanged()
    End Sub

#End Region

End Class
