' Declares a persisted entity keyed by a string code, with four optional string columns held in
' private fields. Each column is exposed through a property that reports changing and changed
' around each store, so the EntityObject tracker records edits. The factory sets only the key,
' since every other column is nullable. Related rows are reached through the RelationshipManager
' by association name: four collections of dependent rows and two single references. Of those
' references, provincias is the one the Custom partial includes in its queries and reads for
' display text.
Imports System.ComponentModel
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization
Imports System.Xml.Serialization

<Serializable()>
<EdmEntityTypeAttribute(NamespaceName:="gestionseltefenModel", Name:="municipios")>
<DataContractAttribute(IsReference:=True)>
Partial Public Class municipios
    Inherits EntityObject

    ''' <summary>
    ''' Backing stores; write them only through the properties so the tracker sees the change.
    ''' </summary>
    Private _CodigoMunicipio As String
    Private _CodigoComarca As String
    Private _CodigoProvincia As String
    Private _Nombre As String
    Private _DC As String

    ''' <summary>
    ''' Only the key is required; the other columns stay Nothing until set, which their nullable
    ''' mappings allow.
    ''' </summary>
    Public Shared Function Createmunicipios(codigoMunicipio As String) As municipios
        Dim municipio As New municipios
        municipio.CodigoMunicipio = codigoMunicipio
        Return municipio
    End Function

    ''' <summary>
    ''' String primary key, matched by exact equality in the lookups of the Custom partial.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property CodigoMunicipio() As String
        Get
            Return _CodigoMunicipio
        End Get
        Set(value As String)
            ' The VB <> operator treats Nothing and an empty string as equal, so assigning ""
            ' while the key is still Nothing is skipped and the key stays Nothing; any other
            ' difference reports and stores the new value.
            If _CodigoMunicipio <> value Then
                ReportPropertyChanging("CodigoMunicipio")
                ' False marks the key non-nullable, so SetValidValue throws a ConstraintException
                ' when given Nothing.
                _CodigoMunicipio = StructuralObject.SetValidValue(value, False, "CodigoMunicipio")
                ReportPropertyChanged("CodigoMunicipio")
            End If
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property CodigoComarca() As String
        Get
            Return _CodigoComarca
        End Get
        Set(value As String)
            ' There is no equality check here: every assignment reports a change, even of the same
            ' value.
            ReportPropertyChanging("CodigoComarca")
            ' True allows Nothing, matching IsNullable:=True in the attribute.
            _CodigoComarca = StructuralObject.SetValidValue(value, True, "CodigoComarca")
            ReportPropertyChanged("CodigoComarca")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property CodigoProvincia() As String
        Get
            Return _CodigoProvincia
        End Get
        Set(value As String)
            ReportPropertyChanging("CodigoProvincia")
            _CodigoProvincia = StructuralObject.SetValidValue(value, True, "CodigoProvincia")
            ReportPropertyChanged("CodigoProvincia")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Nombre() As String
        Get
            Return _Nombre
        End Get
        Set(value As String)
            ReportPropertyChanging("Nombre")
            ' Nombre is what the lookups return and what PoblacionYProvincia compares against the
            ' province name; it may be Nothing.
            _Nombre = StructuralObject.SetValidValue(value, True, "Nombre")
            ReportPropertyChanged("Nombre")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property DC() As String
        Get
            Return _DC
        End Get
        Set(value As String)
            ReportPropertyChanging("DC")
            _DC = StructuralObject.SetValidValue(value, True, "DC")
            ReportPropertyChanged("DC")
        End Set
    End Property

    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("gestionseltefenModel", "cp_municipios", "codigospostales")>
    Public Property codigospostales() As EntityCollection(Of codigospostales)
        Get
            ' Returns the relationship manager's collection of codigospostales rows on the
            ' cp_municipios association; changes made to it alter the association.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of codigospostales)("gestionseltefenModel.cp_municipios", "codigospostales")
        End Get
        Set(value As EntityCollection(Of codigospostales))
            ' Nothing is ignored; a supplied collection is attached through
            ' InitializeRelatedCollection, as when a serialized graph is rebuilt.
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of codigospostales)("gestionseltefenModel.cp_municipios", "codigospostales", value)
            End If
        End Set
    End Property

    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("gestionseltefenModel", "municipios_comarcas", "comarcas")>
    Public Property comarcas() As comarcas
        Get
            ' Reads the comarcas row currently held by the reference, which depends on it having
            ' been loaded.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of comarcas)("gestionseltefenModel.municipios_comarcas", "comarcas").Value
        End Get
        Set(value As comarcas)
            ' Setting Value relinks the municipality to another comarca; Nothing removes the link.
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of comarcas)("gestionseltefenModel.municipios_comarcas", "comarcas").Value = value
        End Set
    End Property

    <BrowsableAttribute(False)>
    <DataMemberAttribute()>
    Public Property comarcasReference() As EntityReference(Of comarcas)
        Get
            ' Gives access to the reference itself, for Load or IsLoaded checks.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of comarcas)("gestionseltefenModel.municipios_comarcas", "comarcas")
        End Get
        Set(value As EntityReference(Of comarcas))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of comarcas)("gestionseltefenModel.municipios_comarcas", "comarcas", value)
            End If
        End Set
    End Property

    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("gestionseltefenModel", "direcciones_municipios", "direcciones")>
    Public Property direcciones() As EntityCollection(Of direcciones)
        Get
            ' Collection of direcciones on the direcciones_municipios association, read live from
            ' the relationship manager.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of direcciones)("gestionseltefenModel.direcciones_municipios", "direcciones")
        End Get
        Set(value As EntityCollection(Of direcciones))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of direcciones)("gestionseltefenModel.direcciones_municipios", "direcciones", value)
            End If
        End Set
    End Property

    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("gestionseltefenModel", "facturas_municipios", "facturas")>
    Public Property facturas() As EntityCollection(Of facturas)
        Get
            ' Collection of facturas on the facturas_municipios association, read the same way.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of facturas)("gestionseltefenModel.facturas_municipios", "facturas")
        End Get
        Set(value As EntityCollection(Of facturas))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of facturas)("gestionseltefenModel.facturas_municipios", "facturas", value)
            End If
        End Set
    End Property

    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("gestionseltefenModel", "municipios_provincias", "provincias")>
    Public Property provincias() As provincias
        Get
            ' This Value is what PoblacionYProvincia and ObtieneProvincia read; the lookups call
            ' Include with this property's name, so it is filled before their context is disposed.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of provincias)("gestionseltefenModel.municipios_provincias", "provincias").Value
        End Get
        Set(value As provincias)
            ' Assigning Value replaces the province link; Nothing removes it.
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of provincias)("gestionseltefenModel.municipios_provincias", "provincias").Value = value
        End Set
    End Property

    <BrowsableAttribute(False)>
    <DataMemberAttribute()>
    Public Property provinciasReference() As EntityReference(Of provincias)
        Get
            ' Reference object for an explicit Load when the province was not included in the
            ' query.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of provincias)("gestionseltefenModel.municipios_provincias", "provincias")
        End Get
        Set(value As EntityReference(Of provincias))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of provincias)("gestionseltefenModel.municipios_provincias", "provincias", value)
            End If
        End Set
    End Property

    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("gestionseltefenModel", "subagentes_municipios", "subagentes")>
    Public Property subagentes() As EntityCollection(Of subagentes)
        Get
            ' Collection of subagentes on the subagentes_municipios association, read live from
            ' the relationship manager.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of subagentes)("gestionseltefenModel.subagentes_municipios", "subagentes")
        End Get
        Set(value As EntityCollection(Of subagentes))
            ' Same Nothing guard as the other collection setters.
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of subagentes)("gestionseltefenModel.subagentes_municipios", "subagentes", value)
            End If
        End Set
    End Property

End Class
