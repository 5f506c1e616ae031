' Holds one update-check record for an application as an Entity Framework entity: an integer key,
' three nullable strings, a hash text, a required error flag and two optional dates. Values arrive
' through the static factory or the property setters. Each setter runs the same sequence: a
' partial Changing hook, ReportPropertyChanging, storage through StructuralObject.SetValidValue,
' ReportPropertyChanged, and a partial Changed hook. The two Report calls let the change tracker
' and any PropertyChanged listeners see the edit, so code that writes a backing field directly
' leaves the change invisible to them.
Imports System.Data.Entity.Core.Objects
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization
Imports System.Xml.Serialization

''' <summary>
''' Entity type holding update-check data for an application; it has no relationships, so only its
''' scalar columns report changes.
''' </summary>
<EdmEntityTypeAttribute(NamespaceName:="gestionseltefenModel", Name:="actualizacioneshp")>
<Serializable()>
<DataContractAttribute(IsReference:=True)>
Public Class actualizacioneshp
    Inherits EntityObject
    ''' <summary>
    ''' ContieneErrores is required because it is a non-nullable Boolean; a record built with New
    ''' alone holds False.
    ''' </summary>
    Public Shared Function Createactualizacioneshp(ByVal idActualizacionHP As Integer, ByVal contieneErrores As Boolean) As actualizacioneshp
        ' New runs no checks, so this factory is where the two non-nullable values are set
        ' together before the object is handed to a context.
        Dim actualizacioneshp As New actualizacioneshp()
        ' The key goes through its setter's equality guard, so passing 0 matches the field's
        ' default, fires no notification and leaves the value at 0.
        actualizacioneshp.idActualizacionHP = idActualizacionHP
        ' Assigning through the property rather than the field sends the factory through the same
        ' hooks and notifications as any other caller.
        actualizacioneshp.ContieneErrores = contieneErrores
        Return actualizacioneshp
    End Function

    ''' <summary>
    ''' Backing field for the entity key; it reads 0 until the factory or the setter assigns another
    ''' value.
    ''' </summary>
    Private _idActualizacionHP As Integer

    ''' <summary>
    ''' EntityKeyProperty makes this the value the object context uses to identify the record, so
    ''' two objects with the same key cannot both be attached to one context.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property idActualizacionHP() As Integer
        Get
            Return _idActualizacionHP
        End Get
        Set(ByVal value As Integer)
            ' Skipping an unchanged key avoids notifications on a key that may already be tracked.
            If (_idActualizacionHP <> value) Then
                ' The hook runs before the field is written, so an implementation can still read
                ' the old key next to the proposed one.
                OnidActualizacionHPChanging(value)
                ReportPropertyChanging("idActualizacionHP")
                ' For an Integer, SetValidValue returns the value unchanged, because a value type
                ' cannot be Nothing.
                _idActualizacionHP = StructuralObject.SetValidValue(value, "idActualizacionHP")
                ' When the entity is attached, this marks the member modified in the change
                ' tracker; it also raises PropertyChanged so bound views refresh.
                ReportPropertyChanged("idActualizacionHP")
                OnidActualizacionHPChanged()
            End If
        End Set
    End Property
    Private Partial Sub OnidActualizacionHPChanging(ByVal value As Integer)
    End Sub
    Private Partial Sub OnidActualizacionHPChanged()
    End Sub

    ''' <summary>
    ''' Nullable text with no length or format check in this class.
    ''' </summary>
    Private _Aplicacion As String

    ''' <summary>
    ''' IsNullable:=True in the model matches the True passed to SetValidValue in the setter;
    ''' changing only one of them would leave the class and the model disagreeing about Nothing.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Aplicacion() As String
        Get
            Return _Aplicacion
        End Get
        Set(ByVal value As String)
            ' Unlike the key setter there is no equality check, so assigning the current text
            ' still reports a change.
            OnAplicacionChanging(value)
            ReportPropertyChanging("Aplicacion")
            ' The True argument lets Nothing through; with False, SetValidValue would throw a
            ' ConstraintException for Nothing.
            _Aplicacion = StructuralObject.SetValidValue(value, True, "Aplicacion")
            ReportPropertyChanged("Aplicacion")
            OnAplicacionChanged()
        End Set
    End Property
    Private Partial Sub OnAplicacionChanging(ByVal value As String)
    End Sub
    Private Partial Sub OnAplicacionChanged()
    End Sub

    ''' <summary>
    ''' Backing field for the search expression; it is stored as given, with no parsing or
    ''' validation in this class.
    ''' </summary>
    Private _ExpresionBusqueda As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property ExpresionBusqueda() As String
        Get
            Return _ExpresionBusqueda
        End Get
        Set(ByVal value As String)
            OnExpresionBusquedaChanging(value)
            ReportPropertyChanging("ExpresionBusqueda")
            ' Nothing is accepted here because of the True argument, so readers of this property
            ' must handle it.
            _ExpresionBusqueda = StructuralObject.SetValidValue(value, True, "ExpresionBusqueda")
            ReportPropertyChanged("ExpresionBusqueda")
            OnExpresionBusquedaChanged()
        End Set
    End Property
    Private Partial Sub OnExpresionBusquedaChanging(ByVal value As String)
    End Sub
    Private Partial Sub OnExpresionBusquedaChanged()
    End Sub

    ''' <summary>
    ''' Despite the id prefix this is a string and not part of the entity key, so it may be Nothing
    ''' or repeat across records.
    ''' </summary>
    Private _idAplicacion As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property idAplicacion() As String
        Get
            Return _idAplicacion
        End Get
        Set(ByVal value As String)
            OnidAplicacionChanging(value)
            ReportPropertyChanging("idAplicacion")
            ' No relationship is declared for this value, so nothing in this class checks it
            ' against an existing application.
            _idAplicacion = StructuralObject.SetValidValue(value, True, "idAplicacion")
            ReportPropertyChanged("idAplicacion")
            OnidAplicacionChanged()
        End Set
    End Property
    Private Partial Sub OnidAplicacionChanging(ByVal value As String)
    End Sub
    Private Partial Sub OnidAplicacionChanged()
    End Sub

    ''' <summary>
    ''' Nothing is allowed, and no rule ties this value to FechaUltimaComprobacion, so either one
    ''' may be later or missing.
    ''' </summary>
    Private _FechaUltimaActualizacion As Nullable(Of Date)

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property FechaUltimaActualizacion() As Nullable(Of Date)
        Get
            Return _FechaUltimaActualizacion
        End Get
        Set(ByVal value As Nullable(Of Date))
            ' The hook receives the proposed Nullable(Of Date), which may be Nothing.
            OnFechaUltimaActualizacionChanging(value)
            ReportPropertyChanging("FechaUltimaActualizacion")
            ' For a Nullable(Of Date), SetValidValue passes the value through, Nothing included.
            _FechaUltimaActualizacion = StructuralObject.SetValidValue(value, "FechaUltimaActualizacion")
            ReportPropertyChanged("FechaUltimaActualizacion")
            OnFechaUltimaActualizacionChanged()
        End Set
    End Property
    Private Partial Sub OnFechaUltimaActualizacionChanging(ByVal value As Nullable(Of Date))
    End Sub
    Private Partial Sub OnFechaUltimaActualizacionChanged()
    End Sub

    ''' <summary>
    ''' Any string is accepted here, including an empty string or Nothing; no length or format is
    ''' checked.
    ''' </summary>
    Private _sha1 As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property sha1() As String
        Get
            Return _sha1
        End Get
        Set(ByVal value As String)
            Onsha1Changing(value)
            ReportPropertyChanging("sha1")
            ' The True argument lets Nothing through, the same as for the other string columns.
            _sha1 = StructuralObject.SetValidValue(value, True, "sha1")
            ReportPropertyChanged("sha1")
            Onsha1Changed()
        End Set
    End Property
    Private Partial Sub Onsha1Changing(ByVal value As String)
    End Sub
    Private Partial Sub Onsha1Changed()
    End Sub

    ''' <summary>
    ''' Non-nullable, so there is no unknown state: an unset value reads as False.
    ''' </summary>
    Private _ContieneErrores As Boolean

    ''' <summary>
    ''' IsNullable:=False and the plain Boolean type agree, so Nothing can never reach this field.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property ContieneErrores() As Boolean
        Get
            Return _ContieneErrores
        End Get
        Set(ByVal value As Boolean)
            ' Same-value assignments still raise notifications because no comparison is made.
            OnContieneErroresChanging(value)
            ReportPropertyChanging("ContieneErrores")
            ' For a Boolean, SetValidValue returns the value unchanged.
            _ContieneErrores = StructuralObject.SetValidValue(value, "ContieneErrores")
            ReportPropertyChanged("ContieneErrores")
            OnContieneErroresChanged()
        End Set
    End Property
    Private Partial Sub OnContieneErroresChanging(ByVal value As Boolean)
    End Sub
    Private Partial Sub OnContieneErroresChanged()
    End Sub

    ''' <summary>
    ''' Optional date; it stays Nothing until a caller assigns one.
    ''' </summary>
    Private _FechaUltimaComprobacion As Nullable(Of Date)

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property FechaUltimaComprobacion() As Nullable(Of Date)
        Get
            Return _FechaUltimaComprobacion
        End Get
        Set(ByVal value As Nullable(Of Date))
            OnFechaUltimaComprobacionChanging(value)
            ReportPropertyChanging("FechaUltimaComprobacion")
            ' Nothing passes through unchanged, so readers must check HasValue before reading
            ' Value.
            _FechaUltimaComprobacion = StructuralObject.SetValidValue(value, "FechaUltimaComprobacion")
            ReportPropertyChanged("FechaUltimaComprobacion")
            OnFechaUltimaComprobacionChanged()
        End Set
    End Property
    Private Partial Sub OnFechaUltimaComprobacionChanging(ByVal value As Nullable(Of Date))
    End Sub
    Private Partial Sub OnFechaUltimaComprobacionChanged()
    End Sub

End Class
