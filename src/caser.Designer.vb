Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization

<Serializable(), _
 EdmEntityType(NamespaceName:="gestionseltefenModel", Name:="caser__autologin"), _
 DataContractAttribute(IsReference:=True)> _
Public Class caser__autologin
    Inherits EntityObject

    Public Shared Function Createcaser__autologin(id As Long, csb As String, oculto As Boolean) As caser__autologin
        Dim caser__autologin As New caser__autologin()
        caser__autologin.id = id
        caser__autologin.csb = csb
        caser__autologin.oculto = oculto
        Return caser__autologin
    End Function

    <EdmScalarProperty(EntityKeyProperty:=True, IsNullable:=False), _
     DataMemberAttribute()> _
    Public Property id() As Long
        Get
            Return Me._id
        End Get
        Set(value As Long)
            If Me._id <> value Then
                ReportPropertyChanging("id")
                Me._id = StructuralObject.SetValidValue(value, "id")
                ReportPropertyChanged("id")
            End If
        End Set
    End Property
    Private _id As Long

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), _
     DataMemberAttribute()> _
    Public Property claveagencia() As String
        Get
            Return Me._claveagencia
        End Get
        Set(value As String)
            ReportPropertyChanging("claveagencia")
            Me._claveagencia = StructuralObject.SetValidValue(value, True, "claveagencia")
            ReportPropertyChanged("claveagencia")
        End Set
    End Property
    Private _claveagencia As String

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), _
     DataMemberAttribute()> _
    Public Property subagencia() As String
        Get
            Return Me._subagencia
        End Get
        Set(value As String)
            ReportPropertyChanging("subagencia")
            Me._subagencia = StructuralObject.SetValidValue(value, True, "subagencia")
            ReportPropertyChanged("subagencia")
        End Set
    End Property
    Private _subagencia As String

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False), _
     DataMemberAttribute()> _
    Public Property csb() As String
        Get
            Return Me._csb
        End Get
        Set(value As String)
            ReportPropertyChanging("csb")
            Me._csb = StructuralObject.SetValidValue(value, False, "csb")
            ReportPropertyChanged("csb")
        End Set
    End Property
    Private _csb As String

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), _
     DataMemberAttribute()> _
    Public Property distribuidor() As String
        Get
            Return Me._distribuidor
        End Get
        Set(value As String)
            ReportPropertyChanging("distribuidor")
            Me._distribuidor = StructuralObject.SetValidValue(value, True, "distribuidor")
            ReportPropertyChanged("distribuidor")
        End Set
    End Property
    Private _distribuidor As String

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), _
     DataMemberAttribute()> _
    Public Property puntodeventa() As String
        Get
            Return Me._puntodeventa
        End Get
        Set(value As String)
            ReportPropertyChanging("puntodeventa")
            Me._puntodeventa = StructuralObject.SetValidValue(value, True, "puntodeventa")
            ReportPropertyChanged("puntodeventa")
        End Set
    End Property
    Private _puntodeventa As String

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), _
     DataMemberAttribute()> _
    Public Property produccionenvigor() As String
        Get
            Return Me._produccionenvigor
        End Get
        Set(value As String)
            ReportPropertyChanging("produccionenvigor")
            Me._produccionenvigor = StructuralObject.SetValidValue(value, True, "produccionenvigor")
            ReportPropertyChanged("produccionenvigor")
        End Set
    End Property
    Private _produccionenvigor As String

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), _
     DataMemberAttribute()> _
    Public Property oficina() As String
        Get
            Return Me._oficina
        End Get
        Set(value As String)
            ReportPropertyChanging("oficina")
            Me._oficina = StructuralObject.SetValidValue(value, True, "oficina")
            ReportPropertyChanged("oficina")
        End Set
    End Property
    Private _oficina As String

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), _
     DataMemberAttribute()> _
    Public Property terminal() As String
        Get
            Return Me._terminal
        End Get
        Set(value As String)
            ReportPropertyChanging("terminal")
            Me._terminal = StructuralObject.SetValidValue(value, True, "terminal")
            ReportPropertyChanged("terminal")
        End Set
    End Property
    Private _terminal As String

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), _
     DataMemberAttribute()> _
    Public Property nivel() As String
        Get
            Return Me._nivel
        End Get
        Set(value As String)
            ReportPropertyChanging("nivel")
            Me._nivel = StructuralObject.SetValidValue(value, True, "nivel")
            ReportPropertyChanged("nivel")
        End Set
    End Property
    Private _nivel As String

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False), _
     DataMemberAttribute()> _
    Public Property oculto() As Boolean
        Get
            Return Me._oculto
        End Get
        Set(value As Boolean)
            ReportPropertyChanging("oculto")
            Me._oculto = StructuralObject.SetValidValue(value, "oculto")
            ReportPropertyChanged("oculto")
        End Set
    End Property
    Private _oculto As Boolean

End Class

<Serializable(), _
 EdmEntityType(NamespaceName:="gestionseltefenModel", Name:="caser__autologin__agentes"), _
 DataContractAttribute(IsReference:=True)> _
Public Class caser__autologin__agentes
    Inherits EntityObject

    Public Shared Function Createcaser__autologin__agentes(csb As String) As caser__autologin__agentes
        Dim caser__autologin__agentes As New caser__autologin__agentes()
        caser__autologin__agentes.csb = csb
        Return caser__autologin__agentes
    End Function

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), _
     DataMemberAttribute()> _
    Public Property agente() As String
        Get
            Return Me._agente
        End Get
        Set(value As String)
            ReportPropertyChanging("agente")
            Me._agente = StructuralObject.SetValidValue(value, True, "agente")
            ReportPropertyChanged("agente")
        End Set
    End Property
    Private _agente As String

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), _
     DataMemberAttribute()> _
    Public Property subagente() As String
        Get
            Return Me._subagente
        End Get
        Set(value As String)
            ReportPropertyChanging("subagente")
            Me._subagente = StructuralObject.SetValidValue(value, True, "subagente")
            ReportPropertyChanged("subagente")
        End Set
    End Property
    Private _subagente As String

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), _
     DataMemberAttribute()> _
    Public Property nombre() As String
        Get
            Return Me._nombre
        End Get
        Set(value As String)
            ReportPropertyChanging("nombre")
            Me._nombre = StructuralObject.SetValidValue(value, True, "nombre")
            ReportPropertyChanged("nombre")
        End Set
    End Property
    Private _nombre As String

    <EdmScalarProperty(EntityKeyProperty:=True, IsNullable:=False), _
     DataMemberAttribute()> _
    Public Property csb() As String
        Get
            Return Me._csb
        End Get
        Set(value As String)
            If Me._csb <> value Then
                ReportPropertyChanging("csb")
                Me._csb = StructuralObject.SetValidValue(value, False, "csb")
                ReportPropertyChanged("csb")
            End If
        End Set
    End Property
    Private _csb As String

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), _
     DataMemberAttribute()> _
    Public Property distribuidor() As String
        Get
            Return Me._distribuidor
        End Get
        Set(value As String)
            ReportPropertyChanging("distribuidor")
            Me._distribuidor = StructuralObject.SetValidValue(value, True, "distribuidor")
            ReportPropertyChanged("distribuidor")
        End Set
    End Property
    Private _distribuidor As String

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), _
     DataMemberAttribute()> _
    Public Property produccionenvigor() As String
        Get
            Return Me._produccionenvigor
        End Get
        Set(value As String)
            ReportPropertyChanging("produccionenvigor")
            Me._produccionenvigor = StructuralObject.SetValidValue(value, True, "produccionenvigor")
            ReportPropertyChanged("produccionenvigor")
        End Set
    End Property
    Private _produccionenvigor As String

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), _
     DataMemberAttribute()> _
    Public Property oficina() As String
        Get
            Return Me._oficina
        End Get
        Set(value As String)
            ReportPropertyChanging("oficina")
            Me._oficina = StructuralObject.SetValidValue(value, True, "oficina")
            ReportPropertyChanged("oficina")
        End Set
    End Property
    Private _oficina As String

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), _
     DataMemberAttribute()> _
    Public Property terminal() As String
        Get
            Return Me._terminal
        End Get
        Set(value As String)
            ReportPropertyChanging("terminal")
            Me._terminal = StructuralObject.SetValidValue(value, True, "terminal")
            ReportPropertyChanged("terminal")
        End Set
    End Property
    Private _terminal As String

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), _
     DataMemberAttribute()> _
    Public Property nivel() As String
        Get
            Return Me._nivel
        End Get
        Set(value As String)
            ReportPropertyChanging("nivel")
            Me._nivel = StructuralObject.SetValidValue(value, True, "nivel")
            ReportPropertyChanged("nivel")
        End Set
    End Property
    Private _nivel As String

End Class

<Serializable(), _
 EdmEntityType(NamespaceName:="gestionseltefenModel", Name:="caser__marcas"), _
 DataContractAttribute(IsReference:=True)> _
Public Class caser__marcas
    Inherits EntityObject

    Public Shared Function Createcaser__marcas(id As Integer) As caser__marcas
        Dim caser__marcas As New caser__marcas()
        caser__marcas.id = id
        Return caser__marcas
    End Function

    <EdmScalarProperty(EntityKeyProperty:=True, IsNullable:=False), _
     DataMemberAttribute()> _
    Public Property id() As Integer
        Get
            Return Me._id
        End Get
        Set(value As Integer)
            If Me._id <> value Then
                ReportPropertyChanging("id")
                Me._id = StructuralObject.SetValidValue(value, "id")
                ReportPropertyChanged("id")
            End If
        End Set
    End Property
    Private _id As Integer

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), _
     DataMemberAttribute()> _
    Public Property MARCA() As String
        Get
            Return Me._MARCA
        End Get
        Set(value As String)
            ReportPropertyChanging("MARCA")
            Me._MARCA = StructuralObject.SetValidValue(value, True, "MARCA")
            ReportPropertyChanged("MARCA")
        End Set
    End Property
    Private _MARCA As String

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), _
     DataMemberAttribute()> _
    Public Property FILLER() As String
        Get
            Return Me._FILLER
        End Get
        Set(value As String)
            ReportPropertyChanging("FILLER")
            Me._FILLER = StructuralObject.SetValidValue(value, True, "FILLER")
            ReportPropertyChanged("FILLER")
        End Set
    End Property
    Private _FILLER As String

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), _
     DataMemberAttribute()> _
    Public Property FECHA_ACTUALIZACION() As Nullable(Of Date)
        Get
            Return Me._FECHA_ACTUALIZACION
        End Get
        Set(value As Nullable(Of Date))
            ReportPropertyChanging("FECHA_ACTUALIZACION")
            Me._FECHA_ACTUALIZACION = StructuralObject.SetValidValue(value, "FECHA_ACTUALIZACION")
            ReportPropertyChanged("FECHA_ACTUALIZACION")
        End Set
    End Property
    Private _FECHA_ACTUALIZACION As Nullable(Of Date)

End Class

<Serializable(), _
 EdmEntityType(NamespaceName:="gestionseltefenModel", Name:="caser__modelos"), _
 DataContractAttribute(IsReference:=True)> _
Public Class caser__modelos
    Inherits EntityObject

    Public Shared Function Createcaser__modelos(id As Integer) As caser__modelos
        Dim caser__modelos As New caser__modelos()
        caser__modelos.id = id
        Return caser__modelos
    End Function

    <EdmScalarProperty(EntityKeyProperty:=True, IsNullable:=False), _
     DataMemberAttribute()> _
    Public Property id() As Integer
        Get
            Return Me._id
        End Get
        Set(value As Integer)
            If Me._id <> value Then
                ReportPropertyChanging("id")
                Me._id = StructuralObject.SetValidValue(value, "id")
                ReportPropertyChanged("id")
            End If
        End Set
    End Property
    Private _id As Integer

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), _
     DataMemberAttribute()> _
    Public Property MARCA() As String
        Get
            Return Me._MARCA
        End Get
        Set(value As String)
            ReportPropertyChanging("MARCA")
            Me._MARCA = StructuralObject.SetValidValue(value, True, "MARCA")
            ReportPropertyChanged("MARCA")
        End Set
    End Property
    Private _MARCA As String

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), _
     DataMemberAttribute()> _
    Public Property MODELO() As String
        Get
            Return Me._MODELO
        End Get
        Set(value As String)
            ReportPropertyChanging("MODELO")
            Me._MODELO = StructuralObject.SetValidValue(value, True, "MODELO")
            ReportPropertyChanged("MODELO")
        End Set
    End Property
    Private _MODELO As String

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), _
     DataMemberAttribute()> _
    Public Property FILLER() As String
        Get
            Return Me._FILLER
        End Get
        Set(value As String)
            ReportPropertyChanging("FILLER")
            Me._FILLER = StructuralObject.SetValidValue(value, True, "FILLER")
            ReportPropertyChanged("FILLER")
        End Set
    End Property
    Private _FILLER As String

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), _
     DataMemberAttribute()> _
    Public Property FECHA_ACTUALIZACION() As Nullable(Of Date)
        Get
            Return Me._FECHA_ACTUALIZACION
        End Get
        Set(value As Nullable(Of Date))
            ReportPropertyChanging("FECHA_ACTUALIZACION")
            Me._FECHA_ACTUALIZACION = StructuralObject.SetValidValue(value, "FECHA_ACTUALIZACION")
            ReportPropertyChanged("FECHA_ACTUALIZACION")
        End Set
    End Property
    Private _FECHA_ACTUALIZACION As Nullable(Of Date)

End Class

<Serializable(), _
 EdmEntityType(NamespaceName:="gestionseltefenModel", Name:="caser__tipos_combustible"), _
 DataContractAttribute(IsReference:=True)> _
Public Class caser__tipos_combustible
    Inherits EntityObject

    Public Shared Function Createcaser__tipos_combustible(id As Integer) As caser__tipos_combustible
        Dim caser__tipos_combustible As New caser__tipos_combustible()
        caser__tipos_combustible.id = id
        Return caser__tipos_combustible
    End Function

    <EdmScalarProperty(EntityKeyProperty:=True, IsNullable:=False), _
     DataMemberAttribute()> _
    Public Property id() As Integer
        Get
            Return Me._id
        End Get
        Set(value As Integer)
            If Me._id <> value Then
                ReportPropertyChanging("id")
                Me._id = StructuralObject.SetValidValue(value, "id")
                ReportPropertyChanged("id")
            End If
        End Set
    End Property
    Private _id As Integer

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), _
     DataMemberAttribute()> _
    Public Property CODIGO() As String
        Get
            Return Me._CODIGO
        End Get
        Set(value As String)
            ReportPropertyChanging("CODIGO")
            Me._CODIGO = StructuralObject.SetValidValue(value, True, "CODIGO")
            ReportPropertyChanged("CODIGO")
        End Set
    End Property
    Private _CODIGO As String

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), _
     DataMemberAttribute()> _
    Public Property COMBUSTIBLE() As String
        Get
            Return Me._COMBUSTIBLE
        End Get
        Set(value As String)
            ReportPropertyChanging("COMBUSTIBLE")
            Me._COMBUSTIBLE = StructuralObject.SetValidValue(value, True, "COMBUSTIBLE")
            ReportPropertyChanged("COMBUSTIBLE")
        End Set
    End Property
    Private _COMBUSTIBLE As String

End Class

<Serializable(), _
 EdmEntityType(NamespaceName:="gestionseltefenModel", Name:="caser__tipos_vehiculos"), _
 DataContractAttribute(IsReference:=True)> _
Public Class caser__tipos_vehiculos
    Inherits EntityObject

    Public Shared Function Createcaser__tipos_vehiculos(id As Integer) As caser__tipos_vehiculos
        Dim caser__tipos_vehiculos As New caser__tipos_vehiculos()
        caser__tipos_vehiculos.id = id
        Return caser__tipos_vehiculos
    End Function

    <EdmScalarProperty(EntityKeyProperty:=True, IsNullable:=False), _
     DataMemberAttribute()> _
    Public Property id() As Integer
        Get
            Return Me._id
        End Get
        Set(value As Integer)
            If Me._id <> value Then
                ReportPropertyChanging("id")
                Me._id = StructuralObject.SetValidValue(value, "id")
                ReportPropertyChanged("id")
            End If
        End Set
    End Property
    Private _id As Integer

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), _
     DataMemberAttribute()> _
    Public Property COD_TIPO_VEHICULO() As String
        Get
            Return Me._COD_TIPO_VEHICULO
        End Get
        Set(value As String)
            ReportPropertyChanging("COD_TIPO_VEHICULO")
            Me._COD_TIPO_VEHICULO = StructuralObject.SetValidValue(value, True, "COD_TIPO_VEHICULO")
            ReportPropertyChanged("COD_TIPO_VEHICULO")
        End Set
    End Property
    Private _COD_TIPO_VEHICULO As String

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), _
     DataMemberAttribute()> _
    Public Property DENOMINACION() As String
        Get
            Return Me._DENOMINACION
        End Get
        Set(value As String)
            ReportPropertyChanging("DENOMINACION")
            Me._DENOMINACION = StructuralObject.SetValidValue(value, True, "DENOMINACION")
            ReportPropertyChanged("DENOMINACION")
        End Set
    End Property
    Private _DENOMINACION As String

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), _
     DataMemberAttribute()> _
    Public Property CLASE_VEHICULO() As String
        Get
            Return Me._CLASE_VEHICULO
        End Get
        Set(value As String)
            ReportPropertyChanging("CLASE_VEHICULO")
            Me._CLASE_VEHICULO = StructuralObject.SetValidValue(value, True, "CLASE_VEHICULO")
            ReportPropertyChanged("CLASE_VEHICULO")
        End Set
    End Property
    Private _CLASE_VEHICULO As String

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), _
     DataMemberAttribute()> _
    Public Property DESC_CLASE() As String
        Get
            Return Me._DESC_CLASE
        End Get
        Set(value As String)
            ReportPropertyChanging("DESC_CLASE")
            Me._DESC_CLASE = StructuralObject.SetValidValue(value, True, "DESC_CLASE")
            ReportPropertyChanged("DESC_CLASE")
        End Set
    End Property
    Private _DESC_CLASE As String

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), _
     DataMemberAttribute()> _
    Public Property CATEGORIA() As String
        Get
            Return Me._CATEGORIA
        End Get
        Set(value As String)
            ReportPropertyChanging("CATEGORIA")
            Me._CATEGORIA = StructuralObject.SetValidValue(value, True, "CATEGORIA")
            ReportPropertyChanged("CATEGORIA")
        End Set
    End Property
    Private _CATEGORIA As String

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), _
     DataMemberAttribute()> _
    Public Property FILLER() As String
        Get
            Return Me._FILLER
        End Get
        Set(value As String)
            ReportPropertyChanging("FILLER")
            Me._FILLER = StructuralObject.SetValidValue(value, True, "FILLER")
            ReportPropertyChanged("FILLER")
        End Set
    End Property
    Private _FILLER As String

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), _
     DataMemberAttribute()> _
    Public Property FECHA_ACTUALIZACION() As Nullable(Of Date)
        Get
            Return Me._FECHA_ACTUALIZACION
        End Get
        Set(value As Nullable(Of Date))
            ReportPropertyChanging("FECHA_ACTUALIZACION")
            Me._FECHA_ACTUALIZACION = StructuralObject.SetValidValue(value, "FECHA_ACTUALIZACION")
            ReportPropertyChanged("FECHA_ACTUALIZACION")
        End Set
    End Property
    Private _FECHA_ACTUALIZACION As Nullable(Of Date)

End Class
