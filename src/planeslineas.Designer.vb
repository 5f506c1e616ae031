Option Strict On
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Data.Entity.Core.Objects
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization
Imports System.Xml.Serialization

<EdmEntityTypeAttribute(NamespaceName:="gestionseltefenModel", Name:="planeslineas")>
<Serializable()>
<DataContractAttribute(IsReference:=True)>
Partial Public Class planeslineas
    Inherits EntityObject

    Public Sub New()
    End Sub

    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false)>
    <DataMemberAttribute()>
    Public Property idPlanLineas() As Integer
        Get
            Return Me._idPlanLineas
        End Get
        Set(value As Integer)
            If Me._idPlanLineas <> value Then
                Me.ReportPropertyChanging("idPlanLineas")
                Me._idPlanLineas = StructuralObject.SetValidValue(value, "idPlanLineas")
                Me.ReportPropertyChanged("idPlanLineas")
            End If
        End Set
    End Property
    Private _idPlanLineas As Integer

    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>
    <DataMemberAttribute()>
    Public Property planLinea() As String
        Get
            Return Me._planLinea
        End Get
        Set(value As String)
            Me.ReportPropertyChanging("planLinea")
            Me._planLinea = StructuralObject.SetValidValue(value, True, "planLinea")
            Me.ReportPropertyChanged("planLinea")
        End Set
    End Property
    Private _planLinea As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>
    <DataMemberAttribute()>
    Public Property descripcion() As String
        Get
            Return Me._descripcion
        End Get
        Set(value As String)
            Me.ReportPropertyChanging("descripcion")
            Me._descripcion = StructuralObject.SetValidValue(value, True, "descripcion")
            Me.ReportPropertyChanged("descripcion")
        End Set
    End Property
    Private _descripcion As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>
    <DataMemberAttribute()>
    Public Property anoContabilidad() As System.Nullable(Of Integer)
        Get
            Return Me._anoContabilidad
        End Get
        Set(value As System.Nullable(Of Integer))
            Me.ReportPropertyChanging("anoContabilidad")
            Me._anoContabilidad = StructuralObject.SetValidValue(value, "anoContabilidad")
            Me.ReportPropertyChanged("anoContabilidad")
        End Set
    End Property
    Private _anoContabilidad As System.Nullable(Of Integer)

    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>
    <DataMemberAttribute()>
    Public Property trimestreContabilidad() As System.Nullable(Of Integer)
        Get
            Return Me._trimestreContabilidad
        End Get
        Set(value As System.Nullable(Of Integer))
            Me.ReportPropertyChanging("trimestreContabilidad")
            Me._trimestreContabilidad = StructuralObject.SetValidValue(value, "trimestreContabilidad")
            Me.ReportPropertyChanged("trimestreContabilidad")
        End Set
    End Property
    Private _trimestreContabilidad As System.Nullable(Of Integer)

    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>
    <DataMemberAttribute()>
    Public Property idGrupo() As System.Nullable(Of Integer)
        Get
            Return Me._idGrupo
        End Get
        Set(value As System.Nullable(Of Integer))
            Me.ReportPropertyChanging("idGrupo")
            Me._idGrupo = StructuralObject.SetValidValue(value, "idGrupo")
            Me.ReportPropertyChanged("idGrupo")
        End Set
    End Property
    Private _idGrupo As System.Nullable(Of Integer)

    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("gestionseltefenModel", "planeslineas_enumeraciones_01_Grupo", "enumeraciones")>
    Public Property enumeraciones() As enumeraciones
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of enumeraciones)("gestionseltefenModel.planeslineas_enumeraciones_01_Grupo", "enumeraciones").Value
        End Get
        Set(value As enumeraciones)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of enumeraciones)("gestionseltefenModel.planeslineas_enumeraciones_01_Grupo", "enumeraciones").Value = value
        End Set
    End Property

    <BrowsableAttribute(False)>
    <DataMemberAttribute()>
    Public Property enumeracionesReference() As EntityReference(Of enumeraciones)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of enumeraciones)("gestionseltefenModel.planeslineas_enumeraciones_01_Grupo", "enumeraciones")
        End Get
        Set(value As EntityReference(Of enumeraciones))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of enumeraciones)("gestionseltefenModel.planeslineas_enumeraciones_01_Grupo", "enumeraciones", value)
            End If
        End Set
    End Property

    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("gestionseltefenModel", "modificaciones_planeslineas", "modificacionespolizasagrario")>
    Public Property modificacionespolizasagrario() As EntityCollection(Of modificacionespolizasagrario)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of modificacionespolizasagrario)("gestionseltefenModel.modificaciones_planeslineas", "modificacionespolizasagrario")
        End Get
        Set(value As EntityCollection(Of modificacionespolizasagrario))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of modificacionespolizasagrario)("gestionseltefenModel.modificaciones_planeslineas", "modificacionespolizasagrario", value)
            End If
        End Set
    End Property

    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("gestionseltefenModel", "polizasagrario_planeslineas", "polizasagrario")>
    Public Property polizasagrario() As EntityCollection(Of polizasagrario)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of polizasagrario)("gestionseltefenModel.polizasagrario_planeslineas", "polizasagrario")
        End Get
        Set(value As EntityCollection(Of polizasagrario))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of polizasagrario)("gestionseltefenModel.polizasagrario_planeslineas", "polizasagrario", value)
            End If
        End Set
    End Property

    Public Shared Function Createplaneslineas(idPlanLineas As Integer) As planeslineas

        Dim planeslineas As New planeslineas()
        planeslineas.idPlanLineas = idPlanLineas
        Return planeslineas
    End Function

End Class
