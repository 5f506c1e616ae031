' Defines one entity class for an Entity Framework object context: a record keyed by idActa, with
' nullable scalar columns and two single-valued links to other entities. Every scalar setter runs
' the same order of steps: a partial Changing hook, ReportPropertyChanging, the assignment through
' StructuralObject.SetValidValue, ReportPropertyChanged, then a partial Changed hook. The two
' Report calls are what let the context's change tracker notice the edit. The navigation
' properties keep no field of their own; they read and write through the RelationshipManager,
' looked up by relationship name and role name strings that must match the model. The Create
' factory fills in the key.
Imports System.ComponentModel
Imports System.Data.Entity.Core.Objects
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization
Imports System.Xml.Serialization

''' <summary>
''' The EdmEntityType attribute binds this class to the model entity by namespace and name.
''' IsReference on the data contract makes an object reached twice, for example through a navigation
''' cycle, serialize once and then by reference instead of as a repeated copy.
''' </summary>
<EdmEntityTypeAttribute(NamespaceName:="gestionseltefenModel", Name:="actassiniestrosagrario")>
<Serializable()>
<DataContractAttribute(IsReference:=True)>
Public Class actassiniestrosagrario
    Inherits EntityObject
    ''' <summary>
    ''' Sets only idActa, the single non-nullable property. For example,
    ''' Createactassiniestrosagrario(5) returns an instance with idActa 5 and every other scalar and
    ''' navigation property still Nothing.
    ''' </summary>
    Public Shared Function Createactassiniestrosagrario(ByVal idActa As Integer) As actassiniestrosagrario
        Dim actassiniestrosagrario As New actassiniestrosagrario()
        actassiniestrosagrario.idActa = idActa
        Return actassiniestrosagrario
    End Function

    ''' <summary>
    ''' Backing field for the entity key. The model marks it non-nullable, so it starts at 0 until
    ''' set.
    ''' </summary>
    Private _idActa As Integer

    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property idActa() As Integer
        Get
            Return _idActa
        End Get
        Set(ByVal value As Integer)
            ' Assigning the value already held raises no change and no hooks. No other setter here
            ' has this guard, so re-assigning an identical string or date still reports a change.
            If (_idActa <> value) Then
                ' Partial methods with no implementation are removed by the compiler along with
                ' their calls. When one is implemented, this hook sees the new value while the
                ' field still holds the old one.
                OnidActaChanging(value)
                ' Reporting before the field is written gives the tracker the original value;
                ' reporting after, at the next line, completes the change. Swapping the order or
                ' dropping either call would leave the tracker out of step with the field.
                ReportPropertyChanging("idActa")
                ' For a non-nullable Integer, SetValidValue passes the value through as given.
                _idActa = StructuralObject.SetValidValue(value, "idActa")
                ReportPropertyChanged("idActa")
                OnidActaChanged()
            End If
        End Set
    End Property
    Private Partial Sub OnidActaChanging(ByVal value As Integer)
    End Sub
    Private Partial Sub OnidActaChanged()
    End Sub

    Private _NumeroActa As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property NumeroActa() As String
        Get
            Return _NumeroActa
        End Get
        Set(ByVal value As String)
            OnNumeroActaChanging(value)
            ReportPropertyChanging("NumeroActa")
            ' The True argument is the isNullable flag, so Nothing is accepted here, in line with
            ' IsNullable:=True on the attribute.
            _NumeroActa = StructuralObject.SetValidValue(value, True, "NumeroActa")
            ReportPropertyChanged("NumeroActa")
            OnNumeroActaChanged()
        End Set
    End Property
    Private Partial Sub OnNumeroActaChanging(ByVal value As String)
    End Sub
    Private Partial Sub OnNumeroActaChanged()
    End Sub

    Private _FechaActa As Nullable(Of Date)

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property FechaActa() As Nullable(Of Date)
        Get
            Return _FechaActa
        End Get
        Set(ByVal value As Nullable(Of Date))
            OnFechaActaChanging(value)
            ReportPropertyChanging("FechaActa")
            ' Nullable(Of Date) goes through the overload with no nullability flag; a value with
            ' HasValue False is stored as is.
            _FechaActa = StructuralObject.SetValidValue(value, "FechaActa")
            ReportPropertyChanged("FechaActa")
            OnFechaActaChanged()
        End Set
    End Property
    Private Partial Sub OnFechaActaChanging(ByVal value As Nullable(Of Date))
    End Sub
    Private Partial Sub OnFechaActaChanged()
    End Sub

    Private _idPolizaAgrario As Nullable(Of Integer)

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property idPolizaAgrario() As Nullable(Of Integer)
        Get
            Return _idPolizaAgrario
        End Get
        Set(ByVal value As Nullable(Of Integer))
            ' The setter keeps the same hook, report, assign, report order as the others, so any
            ' implemented hook fires on every assignment, even when the value is unchanged.
            OnidPolizaAgrarioChanging(value)
            ReportPropertyChanging("idPolizaAgrario")
            _idPolizaAgrario = StructuralObject.SetValidValue(value, "idPolizaAgrario")
            ReportPropertyChanged("idPolizaAgrario")
            OnidPolizaAgrarioChanged()
        End Set
    End Property
    Private Partial Sub OnidPolizaAgrarioChanging(ByVal value As Nullable(Of Integer))
    End Sub
    Private Partial Sub OnidPolizaAgrarioChanged()
    End Sub

    Private _FechaFirmaFiniquito As Nullable(Of Date)

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property FechaFirmaFiniquito() As Nullable(Of Date)
        Get
            Return _FechaFirmaFiniquito
        End Get
        Set(ByVal value As Nullable(Of Date))
            OnFechaFirmaFiniquitoChanging(value)
            ReportPropertyChanging("FechaFirmaFiniquito")
            _FechaFirmaFiniquito = StructuralObject.SetValidValue(value, "FechaFirmaFiniquito")
            ReportPropertyChanged("FechaFirmaFiniquito")
            OnFechaFirmaFiniquitoChanged()
        End Set
    End Property
    Private Partial Sub OnFechaFirmaFiniquitoChanging(ByVal value As Nullable(Of Date))
    End Sub
    Private Partial Sub OnFechaFirmaFiniquitoChanged()
    End Sub

    Private _NumeroSiniestro As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property NumeroSiniestro() As String
        Get
            Return _NumeroSiniestro
        End Get
        Set(ByVal value As String)
            OnNumeroSiniestroChanging(value)
            ReportPropertyChanging("NumeroSiniestro")
            _NumeroSiniestro = StructuralObject.SetValidValue(value, True, "NumeroSiniestro")
            ReportPropertyChanged("NumeroSiniestro")
            OnNumeroSiniestroChanged()
        End Set
    End Property
    Private Partial Sub OnNumeroSiniestroChanging(ByVal value As String)
    End Sub
    Private Partial Sub OnNumeroSiniestroChanged()
    End Sub

    Private _NumeroSiniestroAgroseguro As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property NumeroSiniestroAgroseguro() As String
        Get
            Return _NumeroSiniestroAgroseguro
        End Get
        Set(ByVal value As String)
            OnNumeroSiniestroAgroseguroChanging(value)
            ReportPropertyChanging("NumeroSiniestroAgroseguro")
            _NumeroSiniestroAgroseguro = StructuralObject.SetValidValue(value, True, "NumeroSiniestroAgroseguro")
            ReportPropertyChanged("NumeroSiniestroAgroseguro")
            OnNumeroSiniestroAgroseguroChanged()
        End Set
    End Property
    Private Partial Sub OnNumeroSiniestroAgroseguroChanging(ByVal value As String)
    End Sub
    Private Partial Sub OnNumeroSiniestroAgroseguroChanged()
    End Sub

    Private _FechaOcurrencia As Nullable(Of Date)

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property FechaOcurrencia() As Nullable(Of Date)
        Get
            Return _FechaOcurrencia
        End Get
        Set(ByVal value As Nullable(Of Date))
            OnFechaOcurrenciaChanging(value)
            ReportPropertyChanging("FechaOcurrencia")
            _FechaOcurrencia = StructuralObject.SetValidValue(value, "FechaOcurrencia")
            ReportPropertyChanged("FechaOcurrencia")
            OnFechaOcurrenciaChanged()
        End Set
    End Property
    Private Partial Sub OnFechaOcurrenciaChanging(ByVal value As Nullable(Of Date))
    End Sub
    Private Partial Sub OnFechaOcurrenciaChanged()
    End Sub

    Private _idCausaSiniestro As Nullable(Of Integer)

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property idCausaSiniestro() As Nullable(Of Integer)
        Get
            Return _idCausaSiniestro
        End Get
        Set(ByVal value As Nullable(Of Integer))
            OnidCausaSiniestroChanging(value)
            ReportPropertyChanging("idCausaSiniestro")
            _idCausaSiniestro = StructuralObject.SetValidValue(value, "idCausaSiniestro")
            ReportPropertyChanged("idCausaSiniestro")
            OnidCausaSiniestroChanged()
        End Set
    End Property
    Private Partial Sub OnidCausaSiniestroChanging(ByVal value As Nullable(Of Integer))
    End Sub
    Private Partial Sub OnidCausaSiniestroChanged()
    End Sub

    ''' <summary>
    ''' Importe is held as a nullable Double, so amounts are binary floating point and not decimal.
    ''' </summary>
    Private _Importe As Nullable(Of Double)

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Importe() As Nullable(Of Double)
        Get
            Return _Importe
        End Get
        Set(ByVal value As Nullable(Of Double))
            OnImporteChanging(value)
            ReportPropertyChanging("Importe")
            _Importe = StructuralObject.SetValidValue(value, "Importe")
            ReportPropertyChanged("Importe")
            OnImporteChanged()
        End Set
    End Property
    Private Partial Sub OnImporteChanging(ByVal value As Nullable(Of Double))
    End Sub
    Private Partial Sub OnImporteChanged()
    End Sub

    Private _FechaPago As Nullable(Of Date)

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property FechaPago() As Nullable(Of Date)
        Get
            Return _FechaPago
        End Get
        Set(ByVal value As Nullable(Of Date))
            OnFechaPagoChanging(value)
            ReportPropertyChanging("FechaPago")
            _FechaPago = StructuralObject.SetValidValue(value, "FechaPago")
            ReportPropertyChanged("FechaPago")
            OnFechaPagoChanged()
        End Set
    End Property
    Private Partial Sub OnFechaPagoChanging(ByVal value As Nullable(Of Date))
    End Sub
    Private Partial Sub OnFechaPagoChanged()
    End Sub

    ''' <summary>
    ''' XmlIgnore and SoapIgnore keep the related object out of XML and SOAP serialization, while
    ''' DataMember still includes it in data contract serialization.
    ''' </summary>
    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("gestionseltefenModel", "actassiniestrosagrario_enumeraciones", "enumeraciones")>
    Public Property enumeraciones() As enumeraciones
        Get
            ' Each read asks the relationship manager for the reference again. Value is Nothing
            ' when no related entity is attached or it has not been loaded.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of enumeraciones)("gestionseltefenModel.actassiniestrosagrario_enumeraciones", "enumeraciones").Value
        End Get
        Set(ByVal value As enumeraciones)
            ' Setting Value changes the relationship through the manager, so the change tracker
            ' sees it. Assigning Nothing removes the link.
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of enumeraciones)("gestionseltefenModel.actassiniestrosagrario_enumeraciones", "enumeraciones").Value = value
        End Set
    End Property
    ''' <summary>
    ''' Exposes the EntityReference itself, which gives access to operations such as Load and
    ''' EntityKey that the plain navigation property hides. Browsable False keeps it out of designer
    ''' property grids.
    ''' </summary>
    <BrowsableAttribute(False)>
    <DataMemberAttribute()>
    Public Property enumeracionesReference() As EntityReference(Of enumeraciones)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of enumeraciones)("gestionseltefenModel.actassiniestrosagrario_enumeraciones", "enumeraciones")
        End Get
        Set(ByVal value As EntityReference(Of enumeraciones))
            ' A Nothing value is ignored, so this setter can only attach a reference, never clear
            ' one. InitializeRelatedReference lets a serializer hand over an EntityReference it
            ' rebuilt for this entity.
            If (Not (value) Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of enumeraciones)("gestionseltefenModel.actassiniestrosagrario_enumeraciones", "enumeraciones", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' Same pattern as enumeraciones, using the actassiniestrosagrario_polizasagrario relationship.
    ''' The relationship name and role strings here and in the three accessors below must stay
    ''' identical for the manager to resolve the same end.
    ''' </summary>
    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("gestionseltefenModel", "actassiniestrosagrario_polizasagrario", "polizasagrario")>
    Public Property polizasagrario() As polizasagrario
        Get
            ' Returns Nothing when no policy entity is attached or loaded. No field on this class
            ' caches it.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of polizasagrario)("gestionseltefenModel.actassiniestrosagrario_polizasagrario", "polizasagrario").Value
        End Get
        Set(ByVal value As polizasagrario)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of polizasagrario)("gestionseltefenModel.actassiniestrosagrario_polizasagrario", "polizasagrario").Value = value
        End Set
    End Property
    <BrowsableAttribute(False)>
    <DataMemberAttribute()>
    Public Property polizasagrarioReference() As EntityReference(Of polizasagrario)
        Get
            ' Hands out the live EntityReference, so calls such as Load on it change what the
            ' polizasagrario property returns.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of polizasagrario)("gestionseltefenModel.actassiniestrosagrario_polizasagrario", "polizasagrario")
        End Get
        Set(ByVal value As EntityReference(Of polizasagrario))
            If (Not (value) Is Nothing) Then
                ' As with enumeracionesReference, a Nothing argument is skipped and the existing
                ' reference stays in place.
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of polizasagrario)("gestionseltefenModel.actassiniestrosagrario_polizasagrario", "polizasagrario", value)
            End If
        End Set
    End Property

End Class
