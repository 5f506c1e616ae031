' Maps one coded enumeration row: its key, Codigo, description, date, text and numeric values,
' hidden flag and the integer id of its group. A relationship reference links the row to its
' gruposenumeraciones row. Codigo constants for two groups sit in nested classes for comparison
' against Codigo. A shared, lazily filled list holds the CONF group's rows for the whole process.
' That list is read once through a short-lived context, and its rows are cut off from that context
' once it is disposed.
Imports System.ComponentModel
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization
Imports System.Xml.Serialization

''' <summary>
''' Entity for one coded value of the enumeration table. Codigo is "GROUP.CODE" (e.g. "TIPP.BA") and
''' the row belongs to one gruposenumeraciones.
''' </summary>
<EdmEntityTypeAttribute(NamespaceName:="gestionseltefenModel", Name:="enumeraciones")>
<Serializable()>
<DataContractAttribute(IsReference:=True)>
Partial Public Class enumeraciones
    Inherits EntityObject

#Region "Factory Method"

    ''' <summary>Sets the key and the columns that cannot be null.</summary>
    Public Shared Function Createenumeraciones(idEnumeracion As Integer, codigo As String, idGrupoEnumeracion As Integer) As enumeraciones
        Dim enumeraciones As enumeraciones = New enumeraciones
        enumeraciones.idEnumeracion = idEnumeracion
        ' Codigo is non-nullable, so passing Nothing here makes its setter throw from
        ' SetValidValue, and no object is returned.
        enumeraciones.Codigo = codigo
        ' idGrupoEnumeracion has no equality guard, so this assignment always reports a change,
        ' even for 0.
        enumeraciones.idGrupoEnumeracion = idGrupoEnumeracion
        Return enumeraciones
    End Function

#End Region

#Region "Primitive Properties"

    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property idEnumeracion() As Integer
        Get
            Return _idEnumeracion
        End Get
        Set(value As Integer)
            ' Only the key setter compares before writing; every other setter in this class
            ' reports each assignment, equal or not.
            If (_idEnumeracion <> value) Then
                OnidEnumeracionChanging(value)
                ReportPropertyChanging("idEnumeracion")
                _idEnumeracion = StructuralObject.SetValidValue(value, "idEnumeracion")
                ReportPropertyChanged("idEnumeracion")
                OnidEnumeracionChanged()
            End If
        End Set
    End Property
    Private _idEnumeracion As Integer
    Partial Private Sub OnidEnumeracionChanging(value As Integer)
    End Sub
    Partial Private Sub OnidEnumeracionChanged()
    End Sub

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property Codigo() As String
        Get
            Return _Codigo
        End Get
        Set(value As String)
            ' With no equality check, assigning the value already held still runs the hooks and
            ' both reports, so a tracked row gets this property marked as changed.
            OnCodigoChanging(value)
            ReportPropertyChanging("Codigo")
            ' False forbids Nothing: assigning Nothing throws a constraint exception before
            ' _Codigo changes, after OnCodigoChanging and ReportPropertyChanging have already run.
            _Codigo = StructuralObject.SetValidValue(value, False, "Codigo")
            ReportPropertyChanged("Codigo")
            OnCodigoChanged()
        End Set
    End Property
    Private _Codigo As String
    Partial Private Sub OnCodigoChanging(value As String)
    End Sub
    Partial Private Sub OnCodigoChanged()
    End Sub

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Descripcion() As String
        Get
            Return _Descripcion
        End Get
        Set(value As String)
            OnDescripcionChanging(value)
            ReportPropertyChanging("Descripcion")
            ' True lets Nothing through, so a row may lack a description; ObtieneSituacionWeb
            ' drops such a description from its joined text, as VB compares Nothing equal to "".
            _Descripcion = StructuralObject.SetValidValue(value, True, "Descripcion")
            ReportPropertyChanged("Descripcion")
            OnDescripcionChanged()
        End Set
    End Property
    Private _Descripcion As String
    Partial Private Sub OnDescripcionChanging(value As String)
    End Sub
    Partial Private Sub OnDescripcionChanged()
    End Sub

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Fecha1() As Nullable(Of Date)
        Get
            Return _Fecha1
        End Get
        Set(value As Nullable(Of Date))
            OnFecha1Changing(value)
            ReportPropertyChanging("Fecha1")
            ' A nullable date needs no check and Nothing is stored as is; per LConfsi,
            ' configuration rows left without Fecha1 never apply.
            _Fecha1 = StructuralObject.SetValidValue(value, "Fecha1")
            ReportPropertyChanged("Fecha1")
            OnFecha1Changed()
        End Set
    End Property
    Private _Fecha1 As Nullable(Of Date)
    Partial Private Sub OnFecha1Changing(value As Nullable(Of Date))
    End Sub
    Partial Private Sub OnFecha1Changed()
    End Sub

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property ValorAlfabetico1() As String
        Get
            Return _ValorAlfabetico1
        End Get
        Set(value As String)
            OnValorAlfabetico1Changing(value)
            ReportPropertyChanging("ValorAlfabetico1")
            _ValorAlfabetico1 = StructuralObject.SetValidValue(value, True, "ValorAlfabetico1")
            ReportPropertyChanged("ValorAlfabetico1")
            OnValorAlfabetico1Changed()
        End Set
    End Property
    Private _ValorAlfabetico1 As String
    Partial Private Sub OnValorAlfabetico1Changing(value As String)
    End Sub
    Partial Private Sub OnValorAlfabetico1Changed()
    End Sub

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property ValorAlfabetico4() As String
        Get
            Return _ValorAlfabetico4
        End Get
        Set(value As String)
            OnValorAlfabetico4Changing(value)
            ReportPropertyChanging("ValorAlfabetico4")
            _ValorAlfabetico4 = StructuralObject.SetValidValue(value, True, "ValorAlfabetico4")
            ReportPropertyChanged("ValorAlfabetico4")
            OnValorAlfabetico4Changed()
        End Set
    End Property
    Private _ValorAlfabetico4 As String
    Partial Private Sub OnValorAlfabetico4Changing(value As String)
    End Sub
    Partial Private Sub OnValorAlfabetico4Changed()
    End Sub

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property ValorNumerico4() As Nullable(Of Double)
        Get
            Return _ValorNumerico4
        End Get
        Set(value As Nullable(Of Double))
            OnValorNumerico4Changing(value)
            ReportPropertyChanging("ValorNumerico4")
            _ValorNumerico4 = StructuralObject.SetValidValue(value, "ValorNumerico4")
            ReportPropertyChanged("ValorNumerico4")
            OnValorNumerico4Changed()
        End Set
    End Property
    Private _ValorNumerico4 As Nullable(Of Double)
    Partial Private Sub OnValorNumerico4Changing(value As Nullable(Of Double))
    End Sub
    Partial Private Sub OnValorNumerico4Changed()
    End Sub

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property idGrupoEnumeracion() As Integer
        Get
            Return _idGrupoEnumeracion
        End Get
        Set(value As Integer)
            OnidGrupoEnumeracionChanging(value)
            ReportPropertyChanging("idGrupoEnumeracion")
            _idGrupoEnumeracion = StructuralObject.SetValidValue(value, "idGrupoEnumeracion")
            ReportPropertyChanged("idGrupoEnumeracion")
            OnidGrupoEnumeracionChanged()
        End Set
    End Property
    Private _idGrupoEnumeracion As Integer
    Partial Private Sub OnidGrupoEnumeracionChanging(value As Integer)
    End Sub
    Partial Private Sub OnidGrupoEnumeracionChanged()
    End Sub

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Oculto() As Nullable(Of Boolean)
        Get
            Return _Oculto
        End Get
        Set(value As Nullable(Of Boolean))
            OnOcultoChanging(value)
            ReportPropertyChanging("Oculto")
            ' Oculto has three states, True, False and Nothing, so a test of the flag has to
            ' decide how Nothing counts.
            _Oculto = StructuralObject.SetValidValue(value, "Oculto")
            ReportPropertyChanged("Oculto")
            OnOcultoChanged()
        End Set
    End Property
    Private _Oculto As Nullable(Of Boolean)
    Partial Private Sub OnOcultoChanging(value As Nullable(Of Boolean))
    End Sub
    Partial Private Sub OnOcultoChanged()
    End Sub

#End Region

#Region "Navigation Properties"

    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("gestionseltefenModel", "enumeraciones_gruposenumeraciones", "gruposenumeraciones")>
    Public Property gruposenumeraciones() As gruposenumeraciones
        Get
            ' While the context is open and lazy loading is on, reading this loads the group on
            ' first use; on LConfsi rows, whose query never loaded the group and whose context is
            ' already disposed, it throws instead.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of gruposenumeraciones)("gestionseltefenModel.enumeraciones_gruposenumeraciones", "gruposenumeraciones").Value
        End Get
        Set(value As gruposenumeraciones)
            ' Assigning Nothing removes the link; assigning a group tracked by a different context
            ' is refused by the relationship manager.
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of gruposenumeraciones)("gestionseltefenModel.enumeraciones_gruposenumeraciones", "gruposenumeraciones").Value = value
        End Set
    End Property

    <BrowsableAttribute(False)>
    <DataMemberAttribute()>
    Public Property gruposenumeracionesReference() As EntityReference(Of gruposenumeraciones)
        Get
            ' Returns the EntityReference itself, whose Load, IsLoaded and EntityKey let a caller
            ' load or inspect the link without reading Value.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of gruposenumeraciones)("gestionseltefenModel.enumeraciones_gruposenumeraciones", "gruposenumeraciones")
        End Get
        Set(value As EntityReference(Of gruposenumeraciones))
            ' A Nothing reference is ignored and the current one stays in place.
            If (value IsNot Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of gruposenumeraciones)("gestionseltefenModel.enumeraciones_gruposenumeraciones", "gruposenumeraciones", value)
            End If
        End Set
    End Property

#End Region

#Region "Códigos"

    ''' <summary>Codigo values of the payment types (group TIPP).</summary>
    Public Class TipoPago
        ''' <summary>
        ''' Codigo holds "GROUP.CODE", so each constant carries its group prefix, here TIPP, and
        ''' compares against the whole Codigo.
        ''' </summary>
        Public Const TIPP_BA As String = "TIPP.BA"
    End Class

    ''' <summary>Codigo values of the documents requested per line (group DOCRAM).</summary>
    Public Class DocumentosARamo
        Public Const DOCRAM_MDTO As String = "DOCRAM.MDTO"
    End Class

#End Region

#Region "Configuración del emisor"

    ''' <summary>
    ''' Shared by every thread and context with no lock; two first reads at the same time can each
    ''' run the query, and the later assignment wins.
    ''' </summary>
    Private Shared _LConfsi As List(Of enumeraciones)

    ''' <summary>
    ''' Rows of the configuration group (CONF), read once per process through a context of its
    ''' own. Each issuer configuration applies from its Fecha1 on, so callers take the row with
    ''' the latest Fecha1 not after their date; rows without Fecha1 never apply. Changes made
    ''' in the table later are not seen until the process restarts.
    ''' </summary>
    Public Shared ReadOnly Property LConfsi As List(Of enumeraciones)
        Get
            ' An empty result is an empty list, not Nothing, so it is cached as well and no later
            ' read queries again.
            If _LConfsi Is Nothing Then
                Using bd As gestionseltefenEntities = gestionseltefenEntities.NuevoContextoCN(False, False, Nothing, True, Nothing)
                    ' The filter on gruposenumeraciones.Grupo is translated into the SQL, so only
                    ' CONF rows are loaded; they belong to bd, which the Using block disposes
                    ' right after.
                    _LConfsi = bd.enumeraciones.Where(Function(x) x.gruposenumeraciones.Grupo = "CONF").ToList
                End Using
            End If
            ' Every caller gets the same List instance, so adding, removing or reordering its
            ' items changes what all later callers see.
            Return _LConfsi
        End Get
    End Property

#End Region

End Class
