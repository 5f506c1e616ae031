Option Strict On
Option Explicit On

Imports System.ComponentModel
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization
Imports System.Xml.Serialization

<Serializable()>
<EdmEntityType(NamespaceName:="gestionseltefenModel", Name:="accionessiniestros_eiac")>
<DataContract(IsReference:=True)>
Partial Public Class accionessiniestros_eiac
    Inherits EntityObject

    Public Shared Function Createaccionessiniestros_eiac(idAccion As Integer) As accionessiniestros_eiac
        Dim nuevaAccion As New accionessiniestros_eiac()
        nuevaAccion.idAccion = idAccion
        Return nuevaAccion
    End Function

    #Region "Propiedades"

    <EdmScalarProperty(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMember()>
    Public Property idAccion As Integer
        Get
            Return _idAccion
        End Get
        Set(value As Integer)
            If Not (_idAccion = value) Then
                ReportPropertyChanging("idAccion")
                _idAccion = StructuralObject.SetValidValue(value, "idAccion")
                ReportPropertyChanged("idAccion")
            End If
        End Set
    End Property
    Private _idAccion As Integer

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property idSiniestroEIAC As Nullable(Of Integer)
        Get
            Return _idSiniestroEIAC
        End Get
        Set(value As Nullable(Of Integer))
            ReportPropertyChanging("idSiniestroEIAC")
            _idSiniestroEIAC = StructuralObject.SetValidValue(value, "idSiniestroEIAC")
            ReportPropertyChanged("idSiniestroEIAC")
        End Set
    End Property
    Private _idSiniestroEIAC As Nullable(Of Integer)

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property NumeroOrden As Nullable(Of Integer)
        Get
            Return _NumeroOrden
        End Get
        Set(value As Nullable(Of Integer))
            ReportPropertyChanging("NumeroOrden")
            _NumeroOrden = StructuralObject.SetValidValue(value, "NumeroOrden")
            ReportPropertyChanged("NumeroOrden")
        End Set
    End Property
    Private _NumeroOrden As Nullable(Of Integer)

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property AccionSiniestro As Nullable(Of Integer)
        Get
            Return _AccionSiniestro
        End Get
        Set(value As Nullable(Of Integer))
            ReportPropertyChanging("AccionSiniestro")
            _AccionSiniestro = StructuralObject.SetValidValue(value, "AccionSiniestro")
            ReportPropertyChanged("AccionSiniestro")
        End Set
    End Property
    Private _AccionSiniestro As Nullable(Of Integer)

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property FechaAccion As Nullable(Of Date)
        Get
            Return _FechaAccion
        End Get
        Set(value As Nullable(Of Date))
            ReportPropertyChanging("FechaAccion")
            _FechaAccion = StructuralObject.SetValidValue(value, "FechaAccion")
            ReportPropertyChanged("FechaAccion")
        End Set
    End Property
    Private _FechaAccion As Nullable(Of Date)

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property DescripcionAccion As String
        Get
            Return _DescripcionAccion
        End Get
        Set(value As String)
            ReportPropertyChanging("DescripcionAccion")
            _DescripcionAccion = StructuralObject.SetValidValue(value, True, "DescripcionAccion")
            ReportPropertyChanged("DescripcionAccion")
        End Set
    End Property
    Private _DescripcionAccion As String

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property SituacionAccion As Nullable(Of Integer)
        Get
            Return _SituacionAccion
        End Get
        Set(value As Nullable(Of Integer))
            ReportPropertyChanging("SituacionAccion")
            _SituacionAccion = StructuralObject.SetValidValue(value, "SituacionAccion")
            ReportPropertyChanged("SituacionAccion")
        End Set
    End Property
    Private _SituacionAccion As Nullable(Of Integer)

    #End Region

    #Region "Relaciones"

    <XmlIgnore()>
    <SoapIgnore()>
    <DataMember()>
    <EdmRelationshipNavigationProperty("gestionseltefenModel", "FK_accionessiniestroseiac_siniestroseiac", "siniestros_eiac")>
    Public Property siniestros_eiac As siniestros_eiac
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of siniestros_eiac)("gestionseltefenModel.FK_accionessiniestroseiac_siniestroseiac", "siniestros_eiac").Value
        End Get
        Set(value As siniestros_eiac)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of siniestros_eiac)("gestionseltefenModel.FK_accionessiniestroseiac_siniestroseiac", "siniestros_eiac").Value = value
        End Set
    End Property

    <Browsable(False)>
    <DataMember()>
    Public Property siniestros_eiacReference As EntityReference(Of siniestros_eiac)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of siniestros_eiac)("gestionseltefenModel.FK_accionessiniestroseiac_siniestroseiac", "siniestros_eiac")
        End Get
        Set(value As EntityReference(Of siniestros_eiac))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of siniestros_eiac)("gestionseltefenModel.FK_accionessiniestroseiac_siniestroseiac", "siniestros_eiac", value)
            End If
        End Set
    End Property

    #End Region

End Class

<Serializable()>
<EdmEntityType(NamespaceName:="gestionseltefenModel", Name:="estadossiniestros_eiac")>
<DataContract(IsReference:=True)>
Partial Public Class estadossiniestros_eiac
    Inherits EntityObject

    Public Shared Function Createestadossiniestros_eiac(idEstado As Integer, idSiniestroEIAC As Integer, numeroOrden As Integer) As estadossiniestros_eiac
        Dim nuevoEstado As New estadossiniestros_eiac()
        nuevoEstado.idEstado = idEstado
        nuevoEstado.idSiniestroEIAC = idSiniestroEIAC
        nuevoEstado.NumeroOrden = numeroOrden
        Return nuevoEstado
    End Function

    #Region "Propiedades"

    <EdmScalarProperty(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMember()>
    Public Property idEstado As Integer
        Get
            Return _idEstado
        End Get
        Set(value As Integer)
            If Not (_idEstado = value) Then
                ReportPropertyChanging("idEstado")
                _idEstado = StructuralObject.SetValidValue(value, "idEstado")
                ReportPropertyChanged("idEstado")
            End If
        End Set
    End Property
    Private _idEstado As Integer

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMember()>
    Public Property idSiniestroEIAC As Integer
        Get
            Return _idSiniestroEIAC
        End Get
        Set(value As Integer)
            ReportPropertyChanging("idSiniestroEIAC")
            _idSiniestroEIAC = StructuralObject.SetValidValue(value, "idSiniestroEIAC")
            ReportPropertyChanged("idSiniestroEIAC")
        End Set
    End Property
    Private _idSiniestroEIAC As Integer

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMember()>
    Public Property NumeroOrden As Integer
        Get
            Return _NumeroOrden
        End Get
        Set(value As Integer)
            ReportPropertyChanging("NumeroOrden")
            _NumeroOrden = StructuralObject.SetValidValue(value, "NumeroOrden")
            ReportPropertyChanged("NumeroOrden")
        End Set
    End Property
    Private _NumeroOrden As Integer

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property SituacionSiniestro As Nullable(Of Integer)
        Get
            Return _SituacionSiniestro
        End Get
        Set(value As Nullable(Of Integer))
            ReportPropertyChanging("SituacionSiniestro")
            _SituacionSiniestro = StructuralObject.SetValidValue(value, "SituacionSiniestro")
            ReportPropertyChanged("SituacionSiniestro")
        End Set
    End Property
    Private _SituacionSiniestro As Nullable(Of Integer)

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property DescripcionSituacion As String
        Get
            Return _DescripcionSituacion
        End Get
        Set(value As String)
            ReportPropertyChanging("DescripcionSituacion")
            _DescripcionSituacion = StructuralObject.SetValidValue(value, True, "DescripcionSituacion")
            ReportPropertyChanged("DescripcionSituacion")
        End Set
    End Property
    Private _DescripcionSituacion As String

    #End Region

    #Region "Relaciones"

    <XmlIgnore()>
    <SoapIgnore()>
    <DataMember()>
    <EdmRelationshipNavigationProperty("gestionseltefenModel", "fk_estadossiniestroseiac_siniestroseiac", "siniestros_eiac")>
    Public Property siniestros_eiac As siniestros_eiac
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of siniestros_eiac)("gestionseltefenModel.fk_estadossiniestroseiac_siniestroseiac", "siniestros_eiac").Value
        End Get
        Set(value As siniestros_eiac)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of siniestros_eiac)("gestionseltefenModel.fk_estadossiniestroseiac_siniestroseiac", "siniestros_eiac").Value = value
        End Set
    End Property

    <Browsable(False)>
    <DataMember()>
    Public Property siniestros_eiacReference As EntityReference(Of siniestros_eiac)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of siniestros_eiac)("gestionseltefenModel.fk_estadossiniestroseiac_siniestroseiac", "siniestros_eiac")
        End Get
        Set(value As EntityReference(Of siniestros_eiac))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of siniestros_eiac)("gestionseltefenModel.fk_estadossiniestroseiac_siniestroseiac", "siniestros_eiac", value)
            End If
        End Set
    End Property

    #End Region

End Class
