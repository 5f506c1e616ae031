' Four Entity Framework entity classes mapped into the gestionseltefenModel conceptual model:
' caser__versiones, celdasinformescontables, certificados and colectivos. Each one stores its
' columns in private fields and exposes them through properties whose setters bracket the
' assignment with ReportPropertyChanging and ReportPropertyChanged, so the owning context can
' track edits. Each class has a shared Create function that fills in the non-nullable properties.
' celdasinformescontables and colectivos also reach related entities through navigation
' properties, which read and write the RelationshipManager by relationship and role name instead
' of holding fields. DataContract with IsReference:=True lets the WCF serializer keep shared
' references and cycles across those links.
Imports System.ComponentModel
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization
Imports System.Xml.Serialization

''' <summary>
''' Entity keyed by the integer id, with one required string, COD_VEHICULO, and 23 optional columns;
''' unlike the other classes here, it declares no navigation properties. The Name in EdmEntityType
''' must match the conceptual model's type name exactly, double underscore included, or the mapping
''' to the model fails.
''' </summary>
<Serializable>
<EdmEntityType(NamespaceName:="gestionseltefenModel", Name:="caser__versiones")>
<DataContract(IsReference:=True)>
Public Class caser__versiones
    Inherits EntityObject

    ''' <summary>
    ''' Backing field for the entity key; it is written only through the id setter so that change
    ''' reporting runs.
    ''' </summary>
    Private _id As Integer
    Private _COD_VEHICULO As String
    Private _COD_TIPO_VEHICULO As String
    Private _MARCA As String
    Private _MODELO As String
    Private _VERSION As String
    ''' <summary>
    ''' Numeric columns use Nullable(Of Integer), so an empty database value reads back as Nothing
    ''' instead of zero.
    ''' </summary>
    Private _PUERTAS As Nullable(Of Integer)
    Private _POTENCIA As Nullable(Of Integer)
    Private _TIPO_VEHICULO As String
    Private _COMBUSTIBLE As String
    Private _TARA As Nullable(Of Integer)
    Private _PMA As Nullable(Of Integer)
    Private _CILINDRADA As Nullable(Of Integer)
    Private _VOLUMEN As Nullable(Of Integer)
    Private _CHASIS As String
    Private _LONGITUD As String
    Private _CAJA As String
    Private _CERRAMIENTO As String
    Private _TECHO As String
    ''' <summary>
    ''' FECHA_LANZAMIENTO is typed as a nullable Integer, not a DateTime, so any date meaning it
    ''' carries has to be interpreted by the calling code.
    ''' </summary>
    Private _FECHA_LANZAMIENTO As Nullable(Of Integer)
    Private _PLAZAS As Nullable(Of Integer)
    Private _COD_PROHIBICION As String
    Private _CLASE_VEHICULO As String
    Private _FILLER As String
    ''' <summary>
    ''' The only DateTime column in this class; FECHA_LANZAMIENTO above is integer-typed.
    ''' </summary>
    Private _FECHA_ACTUALIZACION As Nullable(Of DateTime)

    ''' <summary>
    ''' Sets only the two properties declared IsNullable:=False, so the new entity satisfies its
    ''' non-null rules, and every other property stays Nothing until it is assigned. Because it
    ''' assigns through the public setters, the change notifications fire here too.
    ''' </summary>
    Public Shared Function Createcaser__versiones(ByVal id As Integer, ByVal cOD_VEHICULO As String) As caser__versiones
        Dim e As New caser__versiones()
        e.id = id
        e.COD_VEHICULO = cOD_VEHICULO
        Return e
    End Function

    ''' <summary>
    ''' EntityKeyProperty:=True marks id as the identity the context uses to match this object to
    ''' its row.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMember>
    Public Property id As Integer
        Get
            Return _id
        End Get
        Set(ByVal value As Integer)
            ' Only the key setters compare first, so assigning the same id again raises no
            ' notifications; the non-key setters below raise them on every assignment.
            If _id <> value Then
                ' Changing must precede the store and Changed must follow it, so the change
                ' tracker sees the value before and after the edit; storing first would hide the
                ' old value.
                ReportPropertyChanging("id")
                ' The integer overload of SetValidValue takes no nullable flag, because an Integer
                ' cannot be Nothing.
                _id = StructuralObject.SetValidValue(value, "id")
                ReportPropertyChanged("id")
            End If
        End Set
    End Property

    ''' <summary>
    ''' A required column that is not part of the key, so the setter below passes False as its
    ''' nullable flag.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMember>
    Public Property COD_VEHICULO As String
        Get
            Return _COD_VEHICULO
        End Get
        Set(ByVal value As String)
            ' There is no equality check here, so writing an unchanged value still reports the
            ' property as changing and changed.
            ReportPropertyChanging("COD_VEHICULO")
            ' The False argument matches IsNullable:=False on the attribute, telling
            ' StructuralObject that Nothing is not an allowed value.
            _COD_VEHICULO = StructuralObject.SetValidValue(value, False, "COD_VEHICULO")
            ReportPropertyChanged("COD_VEHICULO")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember>
    Public Property COD_TIPO_VEHICULO As String
        Get
            Return _COD_TIPO_VEHICULO
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("COD_TIPO_VEHICULO")
            ' Passing True matches IsNullable:=True, so Nothing is accepted and stored as is.
            _COD_TIPO_VEHICULO = StructuralObject.SetValidValue(value, True, "COD_TIPO_VEHICULO")
            ReportPropertyChanged("COD_TIPO_VEHICULO")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember>
    Public Property MARCA As String
        Get
            Return _MARCA
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("MARCA")
            _MARCA = StructuralObject.SetValidValue(value, True, "MARCA")
            ReportPropertyChanged("MARCA")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember>
    Public Property MODELO As String
        Get
            Return _MODELO
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("MODELO")
            _MODELO = StructuralObject.SetValidValue(value, True, "MODELO")
            ReportPropertyChanged("MODELO")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember>
    Public Property VERSION As String
        Get
            Return _VERSION
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("VERSION")
            _VERSION = StructuralObject.SetValidValue(value, True, "VERSION")
            ReportPropertyChanged("VERSION")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember>
    Public Property PUERTAS As Nullable(Of Integer)
        Get
            Return _PUERTAS
        End Get
        Set(ByVal value As Nullable(Of Integer))
            ReportPropertyChanging("PUERTAS")
            ' The Nullable(Of Integer) overload takes no nullable flag; Nothing flows straight
            ' into the field.
            _PUERTAS = StructuralObject.SetValidValue(value, "PUERTAS")
            ReportPropertyChanged("PUERTAS")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember>
    Public Property POTENCIA As Nullable(Of Integer)
        Get
            Return _POTENCIA
        End Get
        Set(ByVal value As Nullable(Of Integer))
            ReportPropertyChanging("POTENCIA")
            _POTENCIA = StructuralObject.SetValidValue(value, "POTENCIA")
            ReportPropertyChanged("POTENCIA")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember>
    Public Property TIPO_VEHICULO As String
        Get
            Return _TIPO_VEHICULO
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("TIPO_VEHICULO")
            ' The same True flag pattern as the other optional string columns; this property and
            ' COD_TIPO_VEHICULO are independent fields, and nothing keeps them consistent.
            _TIPO_VEHICULO = StructuralObject.SetValidValue(value, True, "TIPO_VEHICULO")
            ReportPropertyChanged("TIPO_VEHICULO")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember>
    Public Property COMBUSTIBLE As String
        Get
            Return _COMBUSTIBLE
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("COMBUSTIBLE")
            _COMBUSTIBLE = StructuralObject.SetValidValue(value, True, "COMBUSTIBLE")
            ReportPropertyChanged("COMBUSTIBLE")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember>
    Public Property TARA As Nullable(Of Integer)
        Get
            Return _TARA
        End Get
        Set(ByVal value As Nullable(Of Integer))
            ReportPropertyChanging("TARA")
            ' TARA and PMA are separate nullable integers, and the setters put no range or
            ' relationship check on either one.
            _TARA = StructuralObject.SetValidValue(value, "TARA")
            ReportPropertyChanged("TARA")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember>
    Public Property PMA As Nullable(Of Integer)
        Get
            Return _PMA
        End Get
        Set(ByVal value As Nullable(Of Integer))
            ReportPropertyChanging("PMA")
            _PMA = StructuralObject.SetValidValue(value, "PMA")
            ReportPropertyChanged("PMA")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember>
    Public Property CILINDRADA As Nullable(Of Integer)
        Get
            Return _CILINDRADA
        End Get
        Set(ByVal value As Nullable(Of Integer))
            ReportPropertyChanging("CILINDRADA")
            _CILINDRADA = StructuralObject.SetValidValue(value, "CILINDRADA")
            ReportPropertyChanged("CILINDRADA")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember>
    Public Property VOLUMEN As Nullable(Of Integer)
        Get
            Return _VOLUMEN
        End Get
        Set(ByVal value As Nullable(Of Integer))
            ReportPropertyChanging("VOLUMEN")
            ' There is no validation of sign or range beyond the Integer type itself, so negative
            ' values are stored if assigned.
            _VOLUMEN = StructuralObject.SetValidValue(value, "VOLUMEN")
            ReportPropertyChanged("VOLUMEN")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember>
    Public Property CHASIS As String
        Get
            Return _CHASIS
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("CHASIS")
            _CHASIS = StructuralObject.SetValidValue(value, True, "CHASIS")
            ReportPropertyChanged("CHASIS")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember>
    Public Property LONGITUD As String
        Get
            Return _LONGITUD
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("LONGITUD")
            ' LONGITUD is a string column despite its name, so any numeric handling is up to the
            ' caller.
            _LONGITUD = StructuralObject.SetValidValue(value, True, "LONGITUD")
            ReportPropertyChanged("LONGITUD")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember>
    Public Property CAJA As String
        Get
            Return _CAJA
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("CAJA")
            _CAJA = StructuralObject.SetValidValue(value, True, "CAJA")
            ReportPropertyChanged("CAJA")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember>
    Public Property CERRAMIENTO As String
        Get
            Return _CERRAMIENTO
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("CERRAMIENTO")
            _CERRAMIENTO = StructuralObject.SetValidValue(value, True, "CERRAMIENTO")
            ReportPropertyChanged("CERRAMIENTO")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember>
    Public Property TECHO As String
        Get
            Return _TECHO
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("TECHO")
            _TECHO = StructuralObject.SetValidValue(value, True, "TECHO")
            ReportPropertyChanged("TECHO")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember>
    Public Property FECHA_LANZAMIENTO As Nullable(Of Integer)
        Get
            Return _FECHA_LANZAMIENTO
        End Get
        Set(ByVal value As Nullable(Of Integer))
            ReportPropertyChanging("FECHA_LANZAMIENTO")
            ' The value is stored as a plain nullable integer; no date conversion happens in this
            ' setter.
            _FECHA_LANZAMIENTO = StructuralObject.SetValidValue(value, "FECHA_LANZAMIENTO")
            ReportPropertyChanged("FECHA_LANZAMIENTO")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember>
    Public Property PLAZAS As Nullable(Of Integer)
        Get
            Return _PLAZAS
        End Get
        Set(ByVal value As Nullable(Of Integer))
            ReportPropertyChanging("PLAZAS")
            ' PLAZAS follows the same unchecked nullable-integer pattern as PUERTAS.
            _PLAZAS = StructuralObject.SetValidValue(value, "PLAZAS")
            ReportPropertyChanged("PLAZAS")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember>
    Public Property COD_PROHIBICION As String
        Get
            Return _COD_PROHIBICION
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("COD_PROHIBICION")
            _COD_PROHIBICION = StructuralObject.SetValidValue(value, True, "COD_PROHIBICION")
            ReportPropertyChanged("COD_PROHIBICION")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember>
    Public Property CLASE_VEHICULO As String
        Get
            Return _CLASE_VEHICULO
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("CLASE_VEHICULO")
            _CLASE_VEHICULO = StructuralObject.SetValidValue(value, True, "CLASE_VEHICULO")
            ReportPropertyChanged("CLASE_VEHICULO")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember>
    Public Property FILLER As String
        Get
            Return _FILLER
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("FILLER")
            ' This is mapped like any other optional string, so it takes part in change tracking
            ' and serialization.
            _FILLER = StructuralObject.SetValidValue(value, True, "FILLER")
            ReportPropertyChanged("FILLER")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember>
    Public Property FECHA_ACTUALIZACION As Nullable(Of DateTime)
        Get
            Return _FECHA_ACTUALIZACION
        End Get
        Set(ByVal value As Nullable(Of DateTime))
            ReportPropertyChanging("FECHA_ACTUALIZACION")
            ' The DateTime overload of SetValidValue; Nothing is kept as Nothing.
            _FECHA_ACTUALIZACION = StructuralObject.SetValidValue(value, "FECHA_ACTUALIZACION")
            ReportPropertyChanged("FECHA_ACTUALIZACION")
        End Set
    End Property
End Class

''' <summary>
''' Entity that ties one cell position (Hoja, Fila, Columna) and a field name to an
''' informescontables row through idInformeContable, and owns a collection of
''' cuentasceldasinformescontables. Every column except Observaciones is non-nullable.
''' </summary>
<Serializable>
<EdmEntityType(NamespaceName:="gestionseltefenModel", Name:="celdasinformescontables")>
<DataContract(IsReference:=True)>
Public Class celdasinformescontables
    Inherits EntityObject

    ''' <summary>
    ''' The key field; the remaining integer fields default to zero until they are assigned.
    ''' </summary>
    Private _idCelda As Integer
    Private _Hoja As Integer
    Private _Fila As Integer
    ''' <summary>
    ''' Columna is held as a string while Fila is an integer, so a position is the pair of a text
    ''' column and a numeric row on sheet Hoja.
    ''' </summary>
    Private _Columna As String
    ''' <summary>
    ''' The scalar foreign-key value, held next to the informescontables navigation property; the
    ''' two are separate members and the setters here do not sync them.
    ''' </summary>
    Private _idInformeContable As Integer
    Private _Observaciones As String
    Private _NombreCampo As String

    ''' <summary>
    ''' Takes all six non-nullable values, so the only property left unset is Observaciones. For
    ''' example, calling Createceldasinformescontables(1, 0, 5, "B", 3, "x") gives a cell with
    ''' idCelda 1, Hoja 0, Fila 5, Columna "B", idInformeContable 3 and NombreCampo "x".
    ''' </summary>
    Public Shared Function Createceldasinformescontables(ByVal idCelda As Integer, ByVal hoja As Integer, ByVal fila As Integer, ByVal columna As String, ByVal idInformeContable As Integer, ByVal nombreCampo As String) As celdasinformescontables
        Dim e As New celdasinformescontables()
        e.idCelda = idCelda
        e.Hoja = hoja
        e.Fila = fila
        e.Columna = columna
        e.idInformeContable = idInformeContable
        e.NombreCampo = nombreCampo
        Return e
    End Function

    <EdmScalarProperty(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMember>
    Public Property idCelda As Integer
        Get
            Return _idCelda
        End Get
        Set(ByVal value As Integer)
            ' Assigning the current idCelda again is a no-op, with no notifications raised.
            If _idCelda <> value Then
                ReportPropertyChanging("idCelda")
                _idCelda = StructuralObject.SetValidValue(value, "idCelda")
                ReportPropertyChanged("idCelda")
            End If
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMember>
    Public Property Hoja As Integer
        Get
            Return _Hoja
        End Get
        Set(ByVal value As Integer)
            ' The non-key integer setters always report a change, even when the value is the same.
            ReportPropertyChanging("Hoja")
            _Hoja = StructuralObject.SetValidValue(value, "Hoja")
            ReportPropertyChanged("Hoja")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMember>
    Public Property Fila As Integer
        Get
            Return _Fila
        End Get
        Set(ByVal value As Integer)
            ReportPropertyChanging("Fila")
            _Fila = StructuralObject.SetValidValue(value, "Fila")
            ReportPropertyChanged("Fila")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMember>
    Public Property Columna As String
        Get
            Return _Columna
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("Columna")
            ' Columna is required, so False is passed and StructuralObject will not accept
            ' Nothing.
            _Columna = StructuralObject.SetValidValue(value, False, "Columna")
            ReportPropertyChanged("Columna")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMember>
    Public Property idInformeContable As Integer
        Get
            Return _idInformeContable
        End Get
        Set(ByVal value As Integer)
            ReportPropertyChanging("idInformeContable")
            ' Only the scalar is updated here; the navigation property keeps whatever entity the
            ' RelationshipManager holds.
            _idInformeContable = StructuralObject.SetValidValue(value, "idInformeContable")
            ReportPropertyChanged("idInformeContable")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember>
    Public Property Observaciones As String
        Get
            Return _Observaciones
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("Observaciones")
            ' The one nullable string in this class, so it is the one setter passing True.
            _Observaciones = StructuralObject.SetValidValue(value, True, "Observaciones")
            ReportPropertyChanged("Observaciones")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMember>
    Public Property NombreCampo As String
        Get
            Return _NombreCampo
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("NombreCampo")
            ' NombreCampo is required just like Columna; the factory must receive it.
            _NombreCampo = StructuralObject.SetValidValue(value, False, "NombreCampo")
            ReportPropertyChanged("NombreCampo")
        End Set
    End Property

    ''' <summary>
    ''' XmlIgnore and SoapIgnore keep the related entity out of XML and SOAP serialization, while
    ''' DataMember keeps it in DataContract serialization. The relationship and role names here must
    ''' match the strings in the getter and setter.
    ''' </summary>
    <XmlIgnore>
    <SoapIgnore>
    <DataMember>
    <EdmRelationshipNavigationProperty("gestionseltefenModel", "celdasinformescontables_informescontables", "informescontables")>
    Public Property informescontables As Global.bdGestionSeltefen.informescontables
        Get
            ' Returns the Value of the EntityReference, which is Nothing until the related
            ' informescontables is attached or loaded.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Global.bdGestionSeltefen.informescontables)("gestionseltefenModel.celdasinformescontables_informescontables", "informescontables").Value
        End Get
        Set(ByVal value As Global.bdGestionSeltefen.informescontables)
            ' Assigning Value replaces the related entity in the RelationshipManager; Nothing
            ' clears the link.
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Global.bdGestionSeltefen.informescontables)("gestionseltefenModel.celdasinformescontables_informescontables", "informescontables").Value = value
        End Set
    End Property

    ''' <summary>
    ''' Browsable(False) hides the raw reference from designers and property grids, which show only
    ''' the informescontables property above.
    ''' </summary>
    <Browsable(False)>
    <DataMember>
    Public Property informescontablesReference As EntityReference(Of Global.bdGestionSeltefen.informescontables)
        Get
            ' Exposes the EntityReference itself, so callers can load it or inspect its state
            ' without going through Value.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Global.bdGestionSeltefen.informescontables)("gestionseltefenModel.celdasinformescontables_informescontables", "informescontables")
        End Get
        Set(ByVal value As EntityReference(Of Global.bdGestionSeltefen.informescontables))
            ' InitializeRelatedReference runs only for a non-Nothing value, so assigning Nothing
            ' leaves the current reference as it was; this lets deserialization hand over a
            ' reference object.
            If value IsNot Nothing Then CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of Global.bdGestionSeltefen.informescontables)("gestionseltefenModel.celdasinformescontables_informescontables", "informescontables", value)
        End Set
    End Property

    ''' <summary>
    ''' A one-to-many link from this cell to its cuentasceldasinformescontables rows, using the same
    ''' serialization attribute set as the reference above.
    ''' </summary>
    <XmlIgnore>
    <SoapIgnore>
    <DataMember>
    <EdmRelationshipNavigationProperty("gestionseltefenModel", "cuentasceldasinformescontables_celdasinformescontables", "cuentasceldasinformescontables")>
    Public Property cuentasceldasinformescontables As EntityCollection(Of Global.bdGestionSeltefen.cuentasceldasinformescontables)
        Get
            ' Returns the live EntityCollection owned by the RelationshipManager; adding to or
            ' removing from it changes the relationship directly.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of Global.bdGestionSeltefen.cuentasceldasinformescontables)("gestionseltefenModel.cuentasceldasinformescontables_celdasinformescontables", "cuentasceldasinformescontables")
        End Get
        Set(ByVal value As EntityCollection(Of Global.bdGestionSeltefen.cuentasceldasinformescontables))
            ' As with the reference setter, Nothing is ignored, so the collection cannot be
            ' detached by assigning Nothing to it.
            If value IsNot Nothing Then CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of Global.bdGestionSeltefen.cuentasceldasinformescontables)("gestionseltefenModel.cuentasceldasinformescontables_celdasinformescontables", "cuentasceldasinformescontables", value)
        End Set
    End Property
End Class

''' <summary>
''' Entity keyed by idCertificado in which every other column is optional, so an instance can exist
''' with only its key set. It declares no navigation properties.
''' </summary>
<Serializable>
<EdmEntityType(NamespaceName:="gestionseltefenModel", Name:="certificados")>
<DataContract(IsReference:=True)>
Public Class certificados
    Inherits EntityObject

    Private _idCertificado As Integer
    Private _Codigo As String
    Private _CIF As String
    Private _Tipo As String
    Private _Titulo As String
    Private _CERT_ID As String
    Private _FechaValidez As Nullable(Of DateTime)
    Private _FechaCreacion As Nullable(Of DateTime)
    Private _FechaCaducidad As Nullable(Of DateTime)
    Private _Observaciones As String
    ''' <summary>
    ''' The only binary column among these classes; the property reads it through GetValidValue
    ''' instead of returning the field directly.
    ''' </summary>
    Private _ContenedorClaves As Byte()

    ''' <summary>
    ''' Takes just the key, because every other property is declared nullable.
    ''' </summary>
    Public Shared Function Createcertificados(ByVal idCertificado As Integer) As certificados
        Dim e As New certificados()
        e.idCertificado = idCertificado
        Return e
    End Function

    <EdmScalarProperty(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMember>
    Public Property idCertificado As Integer
        Get
            Return _idCertificado
        End Get
        Set(ByVal value As Integer)
            ' Key guard: notifications fire only when the value actually differs.
            If _idCertificado <> value Then
                ReportPropertyChanging("idCertificado")
                _idCertificado = StructuralObject.SetValidValue(value, "idCertificado")
                ReportPropertyChanged("idCertificado")
            End If
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember>
    Public Property Codigo As String
        Get
            Return _Codigo
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("Codigo")
            _Codigo = StructuralObject.SetValidValue(value, True, "Codigo")
            ReportPropertyChanged("Codigo")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember>
    Public Property CIF As String
        Get
            Return _CIF
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("CIF")
            ' CIF is a free-form nullable string with no format check in the setter.
            _CIF = StructuralObject.SetValidValue(value, True, "CIF")
            ReportPropertyChanged("CIF")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember>
    Public Property Tipo As String
        Get
            Return _Tipo
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("Tipo")
            _Tipo = StructuralObject.SetValidValue(value, True, "Tipo")
            ReportPropertyChanged("Tipo")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember>
    Public Property Titulo As String
        Get
            Return _Titulo
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("Titulo")
            _Titulo = StructuralObject.SetValidValue(value, True, "Titulo")
            ReportPropertyChanged("Titulo")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember>
    Public Property CERT_ID As String
        Get
            Return _CERT_ID
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("CERT_ID")
            _CERT_ID = StructuralObject.SetValidValue(value, True, "CERT_ID")
            ReportPropertyChanged("CERT_ID")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember>
    Public Property FechaValidez As Nullable(Of DateTime)
        Get
            Return _FechaValidez
        End Get
        Set(ByVal value As Nullable(Of DateTime))
            ReportPropertyChanging("FechaValidez")
            ' FechaValidez, FechaCreacion and FechaCaducidad are independent nullable dates, and
            ' nothing here enforces any order between them.
            _FechaValidez = StructuralObject.SetValidValue(value, "FechaValidez")
            ReportPropertyChanged("FechaValidez")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember>
    Public Property FechaCreacion As Nullable(Of DateTime)
        Get
            Return _FechaCreacion
        End Get
        Set(ByVal value As Nullable(Of DateTime))
            ReportPropertyChanging("FechaCreacion")
            _FechaCreacion = StructuralObject.SetValidValue(value, "FechaCreacion")
            ReportPropertyChanged("FechaCreacion")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember>
    Public Property FechaCaducidad As Nullable(Of DateTime)
        Get
            Return _FechaCaducidad
        End Get
        Set(ByVal value As Nullable(Of DateTime))
            ReportPropertyChanging("FechaCaducidad")
            _FechaCaducidad = StructuralObject.SetValidValue(value, "FechaCaducidad")
            ReportPropertyChanged("FechaCaducidad")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember>
    Public Property Observaciones As String
        Get
            Return _Observaciones
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("Observaciones")
            _Observaciones = StructuralObject.SetValidValue(value, True, "Observaciones")
            ReportPropertyChanged("Observaciones")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember>
    Public Property ContenedorClaves As Byte()
        Get
            ' The getter goes through StructuralObject.GetValidValue, not a direct field read,
            ' which is the same pattern the entity uses for binary values.
            Return StructuralObject.GetValidValue(_ContenedorClaves)
        End Get
        Set(ByVal value As Byte())
            ReportPropertyChanging("ContenedorClaves")
            ' The byte-array overload takes the nullable flag; True here, so Nothing is accepted.
            _ContenedorClaves = StructuralObject.SetValidValue(value, True, "ContenedorClaves")
            ReportPropertyChanged("ContenedorClaves")
        End Set
    End Property
End Class

''' <summary>
''' Entity keyed by idColectivo with three optional string columns and a one-to-many link to
''' polizasagrario.
''' </summary>
<Serializable>
<EdmEntityType(NamespaceName:="gestionseltefenModel", Name:="colectivos")>
<DataContract(IsReference:=True)>
Public Class colectivos
    Inherits EntityObject

    Private _idColectivo As Integer
    Private _descripcion As String
    Private _numeroOrden As String
    Private _referenciaHP As String

    ''' <summary>
    ''' Only the key is required, so it is the only parameter.
    ''' </summary>
    Public Shared Function Createcolectivos(ByVal idColectivo As Integer) As colectivos
        Dim e As New colectivos()
        e.idColectivo = idColectivo
        Return e
    End Function

    <EdmScalarProperty(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMember>
    Public Property idColectivo As Integer
        Get
            Return _idColectivo
        End Get
        Set(ByVal value As Integer)
            ' Same key guard as the other entities: re-assigning the current idColectivo does
            ' nothing.
            If _idColectivo <> value Then
                ReportPropertyChanging("idColectivo")
                _idColectivo = StructuralObject.SetValidValue(value, "idColectivo")
                ReportPropertyChanged("idColectivo")
            End If
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember>
    Public Property descripcion As String
        Get
            Return _descripcion
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("descripcion")
            _descripcion = StructuralObject.SetValidValue(value, True, "descripcion")
            ReportPropertyChanged("descripcion")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember>
    Public Property numeroOrden As String
        Get
            Return _numeroOrden
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("numeroOrden")
            _numeroOrden = StructuralObject.SetValidValue(value, True, "numeroOrden")
            ReportPropertyChanged("numeroOrden")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember>
    Public Property referenciaHP As String
        Get
            Return _referenciaHP
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("referenciaHP")
            ' Another optional string setter; the True flag lets referenciaHP be cleared to
            ' Nothing.
            _referenciaHP = StructuralObject.SetValidValue(value, True, "referenciaHP")
            ReportPropertyChanged("referenciaHP")
        End Set
    End Property

    ''' <summary>
    ''' The navigation is kept out of XML and SOAP output but stays a DataContract member;
    ''' IsReference:=True on the class lets a policy that points back to this colectivo serialize
    ''' without looping.
    ''' </summary>
    <XmlIgnore>
    <SoapIgnore>
    <DataMember>
    <EdmRelationshipNavigationProperty("gestionseltefenModel", "polizasagrario_colectivos", "polizasagrario")>
    Public Property polizasagrario As EntityCollection(Of Global.bdGestionSeltefen.polizasagrario)
        Get
            ' Reads the collection live from the RelationshipManager by relationship name and
            ' role, so no field backs it.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of Global.bdGestionSeltefen.polizasagrario)("gestionseltefenModel.polizasagrario_colectivos", "polizasagrario")
        End Get
        Set(ByVal value As EntityCollection(Of Global.bdGestionSeltefen.polizasagrario))
            ' A non-Nothing collection is handed to InitializeRelatedCollection, and Nothing is
            ' ignored, so the existing collection stays in place.
            If value IsNot Nothing Then CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of Global.bdGestionSeltefen.polizasagrario)("gestionseltefenModel.polizasagrario_colectivos", "polizasagrario", value)
        End Set
    End Property
End Class
