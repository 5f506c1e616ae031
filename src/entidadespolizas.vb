' Maps one row that links an entity (entidades) to a policy (polizassg) under Entity Framework's
' EntityObject model, with role flags, contact details and an optional address. Scalar setters
' report each change to the change tracker before and after storing the value. Navigation
' properties resolve related objects through the RelationshipManager by relationship and role
' name. Domicilio builds a one-line postal address from the related address, municipality and
' province, or returns a fixed marker. Createentidadespolizas fills the key and every non-nullable
' column, and the nullable columns stay Nothing until they are set.
Imports System.Web
Imports System.ComponentModel
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization
Imports System.Xml.Serialization
Imports tsl5.Extensiones.StringExtensions

<Serializable()> _
<EdmEntityTypeAttribute(NamespaceName:="gestionseltefenModel", Name:="entidadespolizas")> _
<DataContractAttribute(IsReference:=True)> _
Public Class entidadespolizas
    Inherits EntityObject

#Region "Primitive Properties"

    ''' <summary>
    ''' Carries no EdmScalarProperty attribute and never calls ReportPropertyChanging, so it is not
    ''' mapped to a column and changing it does not mark the entity as modified.
    ''' </summary>
    Public Property AEliminar_tmp As Boolean

    Public Readonly Property Domicilio As String
        Get
            ' Tests the scalar foreign key but then reads through the direcciones navigation
            ' property, so the address, its municipality and that municipality's province are
            ' expected to be loaded whenever idDireccion has a value.
            If idDireccion.HasValue Then
                ' The marker is returned unless a municipality is linked and both the street and
                ' the postal code are non-empty after NothingAVacio.
                If Not (direcciones.municipios IsNot Nothing AndAlso direcciones.Direccion.NothingAVacio <> "") OrElse direcciones.CodigoPostal.NothingAVacio = "" Then
                    Return "** DOMICILIO INCORRECTO **"
                Else
                    ' When the municipality and province share a name, the province is not
                    ' repeated. For example, "Calle Mayor 1", "28001", "Madrid", "Madrid" gives
                    ' "Calle Mayor 1 - 28001 Madrid".
                    If direcciones.municipios.provincias.Nombre = direcciones.municipios.Nombre Then
                        Return direcciones.Direccion & " - " & direcciones.CodigoPostal & " " & direcciones.municipios.Nombre
                    Else
                        ' For example, municipality "Getafe" in province "Madrid" gives "Calle
                        ' Mayor 1 - 28901 Getafe (Madrid)".
                        Return direcciones.Direccion & " - " & direcciones.CodigoPostal & " " & direcciones.municipios.Nombre & " (" & direcciones.municipios.provincias.Nombre & ")"
                    End If
                End If
            Else
                Return "** DOMICILIO INCORRECTO **"
            End If

        End Get
    End Property

#End Region

#Region "Factory Method"

    ''' <summary>
    ''' Sets the key and all eight non-nullable scalars. idDireccion, Observaciones, both phones and
    ''' Email are left Nothing, and no navigation property is set.
    ''' </summary>
    Public Shared Function Createentidadespolizas(idEntidadPoliza As Integer, idPoliza As Integer, idEntidad As Integer, esTomador As Boolean, esConductorHabitual As Boolean, esConductorOcasional As Boolean, esPagador As Boolean, esPropietario As Boolean) As entidadespolizas
        Dim entidadPoliza As New entidadespolizas()
        entidadPoliza.idEntidadPoliza = idEntidadPoliza
        entidadPoliza.idPoliza = idPoliza
        entidadPoliza.idEntidad = idEntidad
        entidadPoliza.EsTomador = esTomador
        entidadPoliza.EsConductorHabitual = esConductorHabitual
        entidadPoliza.EsConductorOcasional = esConductorOcasional
        entidadPoliza.EsPagador = esPagador
        entidadPoliza.EsPropietario = esPropietario
        Return entidadPoliza
    End Function

#End Region

#Region "Entity Properties"

    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)> _
    <DataMemberAttribute()> _
    Public Property idEntidadPoliza() As Integer
        Get
            Return _idEntidadPoliza
        End Get
        Set(value As Integer)
            ' Unlike the other setters, this one skips change reporting when the same value is
            ' assigned again, so reassigning an unchanged key does not raise change notifications
            ' on an attached entity.
            If Not (_idEntidadPoliza = value) Then
                ReportPropertyChanging("idEntidadPoliza")
                _idEntidadPoliza = StructuralObject.SetValidValue(value, "idEntidadPoliza")
                ReportPropertyChanged("idEntidadPoliza")
            End If
        End Set
    End Property

    Private _idEntidadPoliza As Integer

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)> _
    <DataMemberAttribute()> _
    Public Property idPoliza() As Integer
        Get
            Return _idPoliza
        End Get
        Set(value As Integer)
            ' The change is reported even when the new value equals the old one, so assigning the
            ' current value still marks the property as modified for the tracker.
            ReportPropertyChanging("idPoliza")
            _idPoliza = StructuralObject.SetValidValue(value, "idPoliza")
            ReportPropertyChanged("idPoliza")
        End Set
    End Property

    Private _idPoliza As Integer

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)> _
    <DataMemberAttribute()> _
    Public Property idEntidad() As Integer
        Get
            Return _idEntidad
        End Get
        Set(value As Integer)
            ReportPropertyChanging("idEntidad")
            _idEntidad = StructuralObject.SetValidValue(value, "idEntidad")
            ReportPropertyChanged("idEntidad")
        End Set
    End Property

    Private _idEntidad As Integer

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)> _
    <DataMemberAttribute()> _
    Public Property EsTomador() As Boolean
        Get
            Return _EsTomador
        End Get
        Set(value As Boolean)
            ReportPropertyChanging("EsTomador")
            _EsTomador = StructuralObject.SetValidValue(value, "EsTomador")
            ReportPropertyChanged("EsTomador")
        End Set
    End Property

    Private _EsTomador As Boolean

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)> _
    <DataMemberAttribute()> _
    Public Property EsConductorHabitual() As Boolean
        Get
            Return _EsConductorHabitual
        End Get
        Set(value As Boolean)
            ReportPropertyChanging("EsConductorHabitual")
            _EsConductorHabitual = StructuralObject.SetValidValue(value, "EsConductorHabitual")
            ReportPropertyChanged("EsConductorHabitual")
        End Set
    End Property

    Private _EsConductorHabitual As Boolean

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)> _
    <DataMemberAttribute()> _
    Public Property EsConductorOcasional() As Boolean
        Get
            Return _EsConductorOcasional
        End Get
        Set(value As Boolean)
            ReportPropertyChanging("EsConductorOcasional")
            _EsConductorOcasional = StructuralObject.SetValidValue(value, "EsConductorOcasional")
            ReportPropertyChanged("EsConductorOcasional")
        End Set
    End Property

    Private _EsConductorOcasional As Boolean

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)> _
    <DataMemberAttribute()> _
    Public Property EsPagador() As Boolean
        Get
            Return _EsPagador
        End Get
        Set(value As Boolean)
            ReportPropertyChanging("EsPagador")
            _EsPagador = StructuralObject.SetValidValue(value, "EsPagador")
            ReportPropertyChanged("EsPagador")
        End Set
    End Property

    Private _EsPagador As Boolean

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)> _
    <DataMemberAttribute()> _
    Public Property EsPropietario() As Boolean
        Get
            Return _EsPropietario
        End Get
        Set(value As Boolean)
            ReportPropertyChanging("EsPropietario")
            _EsPropietario = StructuralObject.SetValidValue(value, "EsPropietario")
            ReportPropertyChanged("EsPropietario")
        End Set
    End Property

    Private _EsPropietario As Boolean

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property idDireccion() As Nullable(Of Integer)
        Get
            Return _idDireccion
        End Get
        Set(value As Nullable(Of Integer))
            ReportPropertyChanging("idDireccion")
            ' Only the scalar key is changed here. The direcciones navigation property is a
            ' separate relationship and is not updated by this setter.
            _idDireccion = StructuralObject.SetValidValue(value, "idDireccion")
            ReportPropertyChanged("idDireccion")
        End Set
    End Property

    Private _idDireccion As Nullable(Of Integer)

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property Observaciones() As String
        Get
            Return _Observaciones
        End Get
        Set(value As String)
            ReportPropertyChanging("Observaciones")
            ' The True argument allows Nothing, which matches IsNullable:=True. The same pattern
            ' applies to Telefono1, Telefono2 and Email.
            _Observaciones = StructuralObject.SetValidValue(value, True, "Observaciones")
            ReportPropertyChanged("Observaciones")
        End Set
    End Property

    Private _Observaciones As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property Telefono1() As String
        Get
            Return _Telefono1
        End Get
        Set(value As String)
            ReportPropertyChanging("Telefono1")
            _Telefono1 = StructuralObject.SetValidValue(value, True, "Telefono1")
            ReportPropertyChanged("Telefono1")
        End Set
    End Property

    Private _Telefono1 As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property Telefono2() As String
        Get
            Return _Telefono2
        End Get
        Set(value As String)
            ReportPropertyChanging("Telefono2")
            _Telefono2 = StructuralObject.SetValidValue(value, True, "Telefono2")
            ReportPropertyChanged("Telefono2")
        End Set
    End Property

    Private _Telefono2 As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property Email() As String
        Get
            Return _Email
        End Get
        Set(value As String)
            ReportPropertyChanging("Email")
            _Email = StructuralObject.SetValidValue(value, True, "Email")
            ReportPropertyChanged("Email")
        End Set
    End Property

    Private _Email As String

#End Region

#Region "Navigation Properties"

    ''' <summary>
    ''' Excluded from XML and SOAP serialization but kept as a DataMember. With IsReference:=True on
    ''' the class, shared or cyclic references survive data-contract serialization.
    ''' </summary>
    <XmlIgnoreAttribute()> _
    <SoapIgnoreAttribute()> _
    <DataMemberAttribute()> _
    <EdmRelationshipNavigationPropertyAttribute("gestionseltefenModel", "entidadespolizas_direccion", "direcciones")> _
    Public Property direcciones() As direcciones
        Get
            ' Value is Nothing when no related address is attached or loaded. Setting it rewires
            ' the relationship named "gestionseltefenModel.entidadespolizas_direccion" for the
            ' "direcciones" role.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of direcciones)("gestionseltefenModel.entidadespolizas_direccion", "direcciones").Value
        End Get
        Set(value As direcciones)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of direcciones)("gestionseltefenModel.entidadespolizas_direccion", "direcciones").Value = value
        End Set
    End Property

    <BrowsableAttribute(False)> _
    <DataMemberAttribute()> _
    Public Property direccionesReference() As EntityReference(Of direcciones)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of direcciones)("gestionseltefenModel.entidadespolizas_direccion", "direcciones")
        End Get
        Set(value As EntityReference(Of direcciones))
            ' Assigning Nothing is ignored. A non-null reference is attached through
            ' InitializeRelatedReference, which is how a deserialized reference is reconnected to
            ' this entity.
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of direcciones)("gestionseltefenModel.entidadespolizas_direccion", "direcciones", value)
            End If
        End Set
    End Property

    <XmlIgnoreAttribute()> _
    <SoapIgnoreAttribute()> _
    <DataMemberAttribute()> _
    <EdmRelationshipNavigationPropertyAttribute("gestionseltefenModel", "entidadespolizas_entidades", "entidades")> _
    Public Property entidades() As entidades
        Get
            ' Resolves the linked entity through the "entidadespolizas_entidades" relationship.
            ' This is independent of the idEntidad scalar, which is set separately.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of entidades)("gestionseltefenModel.entidadespolizas_entidades", "entidades").Value
        End Get
        Set(value As entidades)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of entidades)("gestionseltefenModel.entidadespolizas_entidades", "entidades").Value = value
        End Set
    End Property

    <BrowsableAttribute(False)> _
    <DataMemberAttribute()> _
    Public Property entidadesReference() As EntityReference(Of entidades)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of entidades)("gestionseltefenModel.entidadespolizas_entidades", "entidades")
        End Get
        Set(value As EntityReference(Of entidades))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of entidades)("gestionseltefenModel.entidadespolizas_entidades", "entidades", value)
            End If
        End Set
    End Property

    <XmlIgnoreAttribute()> _
    <SoapIgnoreAttribute()> _
    <DataMemberAttribute()> _
    <EdmRelationshipNavigationPropertyAttribute("gestionseltefenModel", "entidadespolizas_polizassg", "polizassg")> _
    Public Property polizassg() As polizassg
        Get
            ' Resolves the owning policy through the "entidadespolizas_polizassg" relationship.
            ' This is independent of the idPoliza scalar.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of polizassg)("gestionseltefenModel.entidadespolizas_polizassg", "polizassg").Value
        End Get
        Set(value As polizassg)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of polizassg)("gestionseltefenModel.entidadespolizas_polizassg", "polizassg").Value = value
        End Set
    End Property

    <BrowsableAttribute(False)> _
    <DataMemberAttribute()> _
    Public Property polizassgReference() As EntityReference(Of polizassg)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of polizassg)("gestionseltefenModel.entidadespolizas_polizassg", "polizassg")
        End Get
        Set(value As EntityReference(Of polizassg))
            ' As with the other reference setters, Nothing leaves the existing reference
            ' untouched.
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of polizassg)("gestionseltefenModel.entidadespolizas_polizassg", "polizassg", value)
            End If
        End Set
    End Property

#End Region

End Class
