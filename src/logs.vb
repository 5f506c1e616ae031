' Maps one row of the logs table to an Entity Framework EntityObject, and adds GeneraLog, which
' builds a row, fills in the user and the date itself, attaches the row to the context and saves
' it. Every property setter follows the same path: its partial Changing hook,
' ReportPropertyChanging so the context's change tracker can record the old value, validation
' through StructuralObject.SetValidValue, ReportPropertyChanged, then its Changed hook. Createlogs
' and GeneraLog both assign through these setters, so the null checks on the non-nullable strings
' apply to them as well.
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization

''' <summary>
''' Entity for one audit log row: a snapshot of a record of a table, written by GeneraLog.
''' </summary>
<EdmEntityTypeAttribute(NamespaceName:="gestionseltefenModel", Name:="logs")>
<Serializable()>
<DataContractAttribute(IsReference:=True)>
Partial Public Class logs
    Inherits EntityObject

#Region "Factory Method"

    ''' <summary>Sets the key and the columns that cannot be null.</summary>
    Public Shared Function Createlogs(idLog As Integer, tabla As String, idRegistro As Integer, tipo As String, superUsuario As Boolean, idUsuario As Integer, fecha As Date) As logs
        ' Each argument goes through its property setter, so passing Nothing for tabla or tipo
        ' throws here rather than at save. idLogPadre, Datos and Aplicacion are left at Nothing.
        Dim logs As logs = New logs
        logs.idLog = idLog
        logs.Tabla = tabla
        logs.idRegistro = idRegistro
        logs.Tipo = tipo
        logs.SuperUsuario = superUsuario
        logs.idUsuario = idUsuario
        logs.Fecha = fecha
        Return logs
    End Function

#End Region

#Region "Primitive Properties"

    ''' <summary>
    ''' For the key, the setter runs its hooks and notifications only when the value differs, so
    ''' assigning the current key again reports no change to the tracker.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property idLog() As Integer
        Get
            Return _idLog
        End Get
        Set(value As Integer)
            If (_idLog <> value) Then
                OnidLogChanging(value)
                ReportPropertyChanging("idLog")
                ' For an Integer, SetValidValue returns the value unchanged; the call keeps the
                ' same setter shape as the other properties.
                _idLog = StructuralObject.SetValidValue(value, "idLog")
                ReportPropertyChanged("idLog")
                OnidLogChanged()
            End If
        End Set
    End Property
    ''' <summary>
    ''' Backing field for the key; it holds 0 until something assigns it.
    ''' </summary>
    Private _idLog As Integer
    Partial Private Sub OnidLogChanging(value As Integer)
    End Sub
    Partial Private Sub OnidLogChanged()
    End Sub

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property Tabla() As String
        Get
            Return _Tabla
        End Get
        Set(value As String)
            ' Unlike the key, non-key setters report a change on every assignment, even when the
            ' value is the same, so a tracked entity is marked as modified.
            OnTablaChanging(value)
            ReportPropertyChanging("Tabla")
            ' IsNullable is False here, so SetValidValue throws on Nothing; every log row must be
            ' given a Tabla.
            _Tabla = StructuralObject.SetValidValue(value, False, "Tabla")
            ReportPropertyChanged("Tabla")
            OnTablaChanged()
        End Set
    End Property
    Private _Tabla As String
    Partial Private Sub OnTablaChanging(value As String)
    End Sub
    Partial Private Sub OnTablaChanged()
    End Sub

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property idRegistro() As Integer
        Get
            Return _idRegistro
        End Get
        Set(value As Integer)
            OnidRegistroChanging(value)
            ReportPropertyChanging("idRegistro")
            _idRegistro = StructuralObject.SetValidValue(value, "idRegistro")
            ReportPropertyChanged("idRegistro")
            OnidRegistroChanged()
        End Set
    End Property
    Private _idRegistro As Integer
    Partial Private Sub OnidRegistroChanging(value As Integer)
    End Sub
    Partial Private Sub OnidRegistroChanged()
    End Sub

    ''' <summary>
    ''' Nothing marks a log with no parent. A dependent log carries the idLog returned for its
    ''' parent; for example, if the parent save returned 120, the dependent log gets idLogPadre 120.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property idLogPadre() As Nullable(Of Integer)
        Get
            Return _idLogPadre
        End Get
        Set(value As Nullable(Of Integer))
            OnidLogPadreChanging(value)
            ReportPropertyChanging("idLogPadre")
            _idLogPadre = StructuralObject.SetValidValue(value, "idLogPadre")
            ReportPropertyChanged("idLogPadre")
            OnidLogPadreChanged()
        End Set
    End Property
    Private _idLogPadre As Nullable(Of Integer)
    Partial Private Sub OnidLogPadreChanging(value As Nullable(Of Integer))
    End Sub
    Partial Private Sub OnidLogPadreChanged()
    End Sub

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property Tipo() As String
        Get
            Return _Tipo
        End Get
        Set(value As String)
            OnTipoChanging(value)
            ReportPropertyChanging("Tipo")
            ' Tipo has the same rule as Tabla: the False argument makes Nothing throw on
            ' assignment.
            _Tipo = StructuralObject.SetValidValue(value, False, "Tipo")
            ReportPropertyChanged("Tipo")
            OnTipoChanged()
        End Set
    End Property
    Private _Tipo As String
    Partial Private Sub OnTipoChanging(value As String)
    End Sub
    Partial Private Sub OnTipoChanged()
    End Sub

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Datos() As String
        Get
            Return _Datos
        End Get
        Set(value As String)
            OnDatosChanging(value)
            ReportPropertyChanging("Datos")
            ' The True argument lets Datos be Nothing, so a log can be written without a snapshot.
            _Datos = StructuralObject.SetValidValue(value, True, "Datos")
            ReportPropertyChanged("Datos")
            OnDatosChanged()
        End Set
    End Property
    Private _Datos As String
    Partial Private Sub OnDatosChanging(value As String)
    End Sub
    Partial Private Sub OnDatosChanged()
    End Sub

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property SuperUsuario() As Boolean
        Get
            Return _SuperUsuario
        End Get
        Set(value As Boolean)
            OnSuperUsuarioChanging(value)
            ReportPropertyChanging("SuperUsuario")
            _SuperUsuario = StructuralObject.SetValidValue(value, "SuperUsuario")
            ReportPropertyChanged("SuperUsuario")
            OnSuperUsuarioChanged()
        End Set
    End Property
    Private _SuperUsuario As Boolean
    Partial Private Sub OnSuperUsuarioChanging(value As Boolean)
    End Sub
    Partial Private Sub OnSuperUsuarioChanged()
    End Sub

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Aplicacion() As String
        Get
            Return _Aplicacion
        End Get
        Set(value As String)
            OnAplicacionChanging(value)
            ReportPropertyChanging("Aplicacion")
            ' Aplicacion is also nullable, so callers may pass Nothing when no application
            ' applies.
            _Aplicacion = StructuralObject.SetValidValue(value, True, "Aplicacion")
            ReportPropertyChanged("Aplicacion")
            OnAplicacionChanged()
        End Set
    End Property
    Private _Aplicacion As String
    Partial Private Sub OnAplicacionChanging(value As String)
    End Sub
    Partial Private Sub OnAplicacionChanged()
    End Sub

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property idUsuario() As Integer
        Get
            Return _idUsuario
        End Get
        Set(value As Integer)
            OnidUsuarioChanging(value)
            ReportPropertyChanging("idUsuario")
            ' GeneraLog does not take this value as a parameter; it always fills it from the
            ' session.
            _idUsuario = StructuralObject.SetValidValue(value, "idUsuario")
            ReportPropertyChanged("idUsuario")
            OnidUsuarioChanged()
        End Set
    End Property
    Private _idUsuario As Integer
    Partial Private Sub OnidUsuarioChanging(value As Integer)
    End Sub
    Partial Private Sub OnidUsuarioChanged()
    End Sub

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property Fecha() As Date
        Get
            Return _Fecha
        End Get
        Set(value As Date)
            OnFechaChanging(value)
            ReportPropertyChanging("Fecha")
            ' Date cannot hold Nothing, so an unassigned Fecha stays at the default Date value.
            ' GeneraLog always sets Fecha from AhoraMysql, so rows it writes never keep that
            ' default.
            _Fecha = StructuralObject.SetValidValue(value, "Fecha")
            ReportPropertyChanged("Fecha")
            OnFechaChanged()
        End Set
    End Property
    Private _Fecha As Date
    Partial Private Sub OnFechaChanging(value As Date)
    End Sub
    Partial Private Sub OnFechaChanged()
    End Sub

#End Region

    ''' <summary>
    ''' Adds one log row through bd and saves it at once, so it is written whatever happens to
    ''' other pending changes of the caller. The user is the session's, the date the server's.
    ''' idLogPadre links a row to the log it depends on. Returns the new idLog.
    ''' </summary>
    Public Shared Function GeneraLog(bd As gestionseltefenEntities, Tabla As String, idRegistro As Integer, idLogPadre As Integer?, Tipo As String, Datos As String, SuperUsuario As Boolean, Aplicacion As String) As Integer
        ' The object initializer runs each setter in turn, so a Nothing Tabla or Tipo throws
        ' before anything is added to bd. idUsuario comes from tsl5.Utilidades.dsc, and Fecha
        ' comes from tsl5.bbdd.AhoraMysql using the same bd, so the caller cannot supply either
        ' one.
        Dim NuevoLog As New logs With {.Tabla = Tabla, .idRegistro = idRegistro, .idLogPadre = idLogPadre, .Tipo = Tipo, .Datos = Datos,
                                       .SuperUsuario = SuperUsuario, .Aplicacion = Aplicacion,
                                       .idUsuario = tsl5.Utilidades.dsc.idUsuario, .Fecha = tsl5.bbdd.AhoraMysql(bd)}
        ' AddObject puts the row into the Added state in bd's logs set; nothing reaches the
        ' database until the next line.
        bd.logs.AddObject(NuevoLog)
        ' SaveChanges writes every pending change tracked by bd, not only this row, so any other
        ' edits the caller has in the same context are saved at this point too.
        bd.SaveChanges()
        ' idLog is read only after the save, so it holds the key value the save leaves on the
        ' entity. This is the value a caller passes as idLogPadre for dependent logs.
        Return NuevoLog.idLog
    End Function

End Class
