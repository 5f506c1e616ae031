' Maps one row of the autorizacionesusuarios entity set onto an Entity Framework EntityObject: an
' integer key, two nullable links (idUsuario and idPermiso), and seven non-nullable Boolean flags.
' Every setter reports to the object context's change tracker around the store, and each wraps
' that in a pair of partial hooks that other parts of the class may fill in. Only the key setter
' skips work when the value is unchanged. The factory is the one place that fills all non-nullable
' columns in a single call.
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization

''' <summary>
''' Entity for the rights of one user on one permission, with the same flags as
''' autorizacionesgrupos.
''' </summary>
<EdmEntityTypeAttribute(NamespaceName:="gestionseltefenModel", Name:="autorizacionesusuarios")>
<Serializable()>
<DataContractAttribute(IsReference:=True)>
Partial Public Class autorizacionesusuarios
    Inherits EntityObject

#Region "Factory Method"

    ''' <summary>Sets the key and the columns that cannot be null.</summary>
    Public Shared Function Createautorizacionesusuarios(idAutorizacionusuario As Integer, permitirConsultas As Boolean, permitirNuevos As Boolean, permitirModificaciones As Boolean, permitirEliminaciones As Boolean, permitirImpresiones As Boolean, permitirExportar As Boolean, otrosPermisos As Boolean) As autorizacionesusuarios
        ' Nullable links are not parameters, so a row built here points at no user and no
        ' permission until idUsuario and idPermiso are set. For example,
        ' Createautorizacionesusuarios(7, True, False, False, False, True, False, False) sets key
        ' 7 with only PermitirConsultas and PermitirImpresiones True.
        Dim autorizacionesusuarios As autorizacionesusuarios = New autorizacionesusuarios
        autorizacionesusuarios.idAutorizacionusuario = idAutorizacionusuario
        autorizacionesusuarios.PermitirConsultas = permitirConsultas
        autorizacionesusuarios.PermitirNuevos = permitirNuevos
        autorizacionesusuarios.PermitirModificaciones = permitirModificaciones
        autorizacionesusuarios.PermitirEliminaciones = permitirEliminaciones
        autorizacionesusuarios.PermitirImpresiones = permitirImpresiones
        autorizacionesusuarios.PermitirExportar = permitirExportar
        autorizacionesusuarios.OtrosPermisos = otrosPermisos
        Return autorizacionesusuarios
    End Function

#End Region

#Region "Primitive Properties"

    ''' <summary>
    ''' Key column. On a tracked entity, ReportPropertyChanging raises an error if the key actually
    ''' changes.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property idAutorizacionusuario() As Integer
        Get
            Return _idAutorizacionusuario
        End Get
        Set(value As Integer)
            ' The guard means re-assigning the same key does nothing at all: no hooks run and no
            ' report is made. Assigning 7 when the key is already 7 therefore cannot trip the
            ' key-change error.
            If (_idAutorizacionusuario <> value) Then
                OnidAutorizacionusuarioChanging(value)
                ReportPropertyChanging("idAutorizacionusuario")
                ' SetValidValue runs after ReportPropertyChanging, so the tracker can read the
                ' original value before the field is overwritten.
                _idAutorizacionusuario = StructuralObject.SetValidValue(value, "idAutorizacionusuario")
                ReportPropertyChanged("idAutorizacionusuario")
                OnidAutorizacionusuarioChanged()
            End If
        End Set
    End Property
    Private _idAutorizacionusuario As Integer
    Partial Private Sub OnidAutorizacionusuarioChanging(value As Integer)
    End Sub
    Partial Private Sub OnidAutorizacionusuarioChanged()
    End Sub

    ''' <summary>
    ''' Nullable foreign id. Nothing means no user is linked, and it is stored like any other value.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property idUsuario() As Nullable(Of Integer)
        Get
            Return _idUsuario
        End Get
        Set(value As Nullable(Of Integer))
            OnidUsuarioChanging(value)
            ReportPropertyChanging("idUsuario")
            _idUsuario = StructuralObject.SetValidValue(value, "idUsuario")
            ReportPropertyChanged("idUsuario")
            OnidUsuarioChanged()
        End Set
    End Property
    Private _idUsuario As Nullable(Of Integer)
    Partial Private Sub OnidUsuarioChanging(value As Nullable(Of Integer))
    End Sub
    Partial Private Sub OnidUsuarioChanged()
    End Sub

    ''' <summary>
    ''' Same nullable pattern as idUsuario. Unlike the key, assigning the same value again still
    ''' reports a change.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property idPermiso() As Nullable(Of Integer)
        Get
            Return _idPermiso
        End Get
        Set(value As Nullable(Of Integer))
            OnidPermisoChanging(value)
            ReportPropertyChanging("idPermiso")
            _idPermiso = StructuralObject.SetValidValue(value, "idPermiso")
            ReportPropertyChanged("idPermiso")
            OnidPermisoChanged()
        End Set
    End Property
    Private _idPermiso As Nullable(Of Integer)
    Partial Private Sub OnidPermisoChanging(value As Nullable(Of Integer))
    End Sub
    Partial Private Sub OnidPermisoChanged()
    End Sub

    ''' <summary>
    ''' Boolean flags are non-nullable, so an instance made with New instead of the factory starts
    ''' with every flag False.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property PermitirConsultas() As Boolean
        Get
            Return _PermitirConsultas
        End Get
        Set(value As Boolean)
            ' The order matters. The Changing hook sees the incoming value while the field still
            ' holds the old one, and the Changed hook runs only after the new value is stored and
            ' reported.
            OnPermitirConsultasChanging(value)
            ReportPropertyChanging("PermitirConsultas")
            ' There is no equality check, so setting the flag to its current value still marks
            ' PermitirConsultas as modified in the tracker.
            _PermitirConsultas = StructuralObject.SetValidValue(value, "PermitirConsultas")
            ReportPropertyChanged("PermitirConsultas")
            OnPermitirConsultasChanged()
        End Set
    End Property
    Private _PermitirConsultas As Boolean
    Partial Private Sub OnPermitirConsultasChanging(value As Boolean)
    End Sub
    Partial Private Sub OnPermitirConsultasChanged()
    End Sub

    ''' <summary>
    ''' Follows the same unguarded report sequence as PermitirConsultas.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property PermitirNuevos() As Boolean
        Get
            Return _PermitirNuevos
        End Get
        Set(value As Boolean)
            OnPermitirNuevosChanging(value)
            ReportPropertyChanging("PermitirNuevos")
            _PermitirNuevos = StructuralObject.SetValidValue(value, "PermitirNuevos")
            ReportPropertyChanged("PermitirNuevos")
            OnPermitirNuevosChanged()
        End Set
    End Property
    Private _PermitirNuevos As Boolean
    Partial Private Sub OnPermitirNuevosChanging(value As Boolean)
    End Sub
    Partial Private Sub OnPermitirNuevosChanged()
    End Sub

    ''' <summary>
    ''' Same unguarded pattern. Each assignment is reported even when the value is equal.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property PermitirModificaciones() As Boolean
        Get
            Return _PermitirModificaciones
        End Get
        Set(value As Boolean)
            OnPermitirModificacionesChanging(value)
            ReportPropertyChanging("PermitirModificaciones")
            _PermitirModificaciones = StructuralObject.SetValidValue(value, "PermitirModificaciones")
            ReportPropertyChanged("PermitirModificaciones")
            OnPermitirModificacionesChanged()
        End Set
    End Property
    Private _PermitirModificaciones As Boolean
    Partial Private Sub OnPermitirModificacionesChanging(value As Boolean)
    End Sub
    Partial Private Sub OnPermitirModificacionesChanged()
    End Sub

    ''' <summary>
    ''' Same pattern, with its own pair of partial hooks.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property PermitirEliminaciones() As Boolean
        Get
            Return _PermitirEliminaciones
        End Get
        Set(value As Boolean)
            OnPermitirEliminacionesChanging(value)
            ReportPropertyChanging("PermitirEliminaciones")
            _PermitirEliminaciones = StructuralObject.SetValidValue(value, "PermitirEliminaciones")
            ReportPropertyChanged("PermitirEliminaciones")
            OnPermitirEliminacionesChanged()
        End Set
    End Property
    Private _PermitirEliminaciones As Boolean
    Partial Private Sub OnPermitirEliminacionesChanging(value As Boolean)
    End Sub
    Partial Private Sub OnPermitirEliminacionesChanged()
    End Sub

    ''' <summary>
    ''' Same pattern, with its own pair of partial hooks.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property PermitirImpresiones() As Boolean
        Get
            Return _PermitirImpresiones
        End Get
        Set(value As Boolean)
            OnPermitirImpresionesChanging(value)
            ReportPropertyChanging("PermitirImpresiones")
            _PermitirImpresiones = StructuralObject.SetValidValue(value, "PermitirImpresiones")
            ReportPropertyChanged("PermitirImpresiones")
            OnPermitirImpresionesChanged()
        End Set
    End Property
    Private _PermitirImpresiones As Boolean
    Partial Private Sub OnPermitirImpresionesChanging(value As Boolean)
    End Sub
    Partial Private Sub OnPermitirImpresionesChanged()
    End Sub

    ''' <summary>
    ''' Same pattern, with its own pair of partial hooks.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property PermitirExportar() As Boolean
        Get
            Return _PermitirExportar
        End Get
        Set(value As Boolean)
            OnPermitirExportarChanging(value)
            ReportPropertyChanging("PermitirExportar")
            _PermitirExportar = StructuralObject.SetValidValue(value, "PermitirExportar")
            ReportPropertyChanged("PermitirExportar")
            OnPermitirExportarChanged()
        End Set
    End Property
    Private _PermitirExportar As Boolean
    Partial Private Sub OnPermitirExportarChanging(value As Boolean)
    End Sub
    Partial Private Sub OnPermitirExportarChanged()
    End Sub

    ''' <summary>
    ''' The last flag. Like the others, the factory always sets it, and New leaves it False.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property OtrosPermisos() As Boolean
        Get
            Return _OtrosPermisos
        End Get
        Set(value As Boolean)
            OnOtrosPermisosChanging(value)
            ReportPropertyChanging("OtrosPermisos")
            _OtrosPermisos = StructuralObject.SetValidValue(value, "OtrosPermisos")
            ReportPropertyChanged("OtrosPermisos")
            OnOtrosPermisosChanged()
        End Set
    End Property
    Private _OtrosPermisos As Boolean
    Partial Private Sub OnOtrosPermisosChanging(value As Boolean)
    End Sub
    Partial Private Sub OnOtrosPermisosChanged()
    End Sub

#End Region

End Class
