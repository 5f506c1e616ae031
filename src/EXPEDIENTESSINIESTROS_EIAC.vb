' Represents one claim file row as an Entity Framework EntityObject whose scalar setters report
' each change to the context's change tracker and check nulls through
' StructuralObject.SetValidValue. Alongside the mapped columns it carries a status code scheme.
' ObtieneEstadoExpedienteV6 turns a claves_estadoexpediente value into the integer codes of
' ClavesEstadoExpedienteEnum, and DescripcionEstadoExpediente turns the stored EstadoExpediente
' code back into an enum name. The siniestros_eiac navigation property reaches the parent claim
' through the RelationshipManager by association name, and siniestros_eiacReference exposes the
' reference itself.
Imports System.ComponentModel
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization
Imports System.Xml.Serialization
Imports ProcesosEIAC_V6


''' <summary>
''' Entity Framework entity for one claim file, mapped to expedientessiniestros_eiac in
''' gestionseltefenModel. IsReference on the data contract lets serialization keep shared objects
''' and the cycle with the parent claim.
''' </summary>
<Serializable()>
<EdmEntityTypeAttribute(NamespaceName:="gestionseltefenModel", Name:="expedientessiniestros_eiac")>
<DataContractAttribute(IsReference:=True)>
Public Class expedientessiniestros_eiac
    Inherits EntityObject

    ''' <summary>
    ''' Write these fields only through their properties; setting one directly skips change
    ''' tracking.
    ''' </summary>
    Private _idExpedienteEIAC As Integer
    Private _NumeroExpediente As String
    Private _EstadoExpediente As Integer
    ''' <summary>
    ''' Nothing is kept as a state separate from 0. Createexpedientessiniestros_eiac leaves these
    ''' three amounts and both dates at Nothing.
    ''' </summary>
    Private _ImporteReserva As Nullable(Of Double)
    Private _TotalPagos As Nullable(Of Double)
    Private _TotalRecobros As Nullable(Of Double)
    Private _FechaInicio As Nullable(Of DateTime)
    Private _FechaFin As Nullable(Of DateTime)
    Private _idSiniestroEIAC As Integer
    Private _NumeroOrden As Integer

    ''' <summary>
    ''' 2024.04.02. Versión 6 de los procesos EIAC
    ''' </summary>
    Public Shared Function ObtieneEstadoExpedienteV6(ByVal clave As claves_estadoexpediente) As Integer
        ' Any exception inside the Select falls to the Catch, which returns the same 99 code as an
        ' unrecognised key. The caller therefore always receives an Integer and never an
        ' exception.
        Try
            ' Each known key maps by name, not by numeric value, to this class's codes, and the
            ' enum converts implicitly to the Integer return. For example, DECLARADO gives 1 and
            ' TERMINADO gives 5, while any other key value reaches Case Else and yields 99.
            Select Case clave
                Case claves_estadoexpediente.DECLARADO
                    Return bdGestionSeltefen.expedientessiniestros_eiac.ClavesEstadoExpedienteEnum.DECLARADO
                Case claves_estadoexpediente.LIQUIDADO
                    Return bdGestionSeltefen.expedientessiniestros_eiac.ClavesEstadoExpedienteEnum.LIQUIDADO
                Case claves_estadoexpediente.PENDIENTE
                    Return bdGestionSeltefen.expedientessiniestros_eiac.ClavesEstadoExpedienteEnum.PENDIENTE
                Case claves_estadoexpediente.REAPERTURA
                    Return bdGestionSeltefen.expedientessiniestros_eiac.ClavesEstadoExpedienteEnum.REAPERTURA
                Case claves_estadoexpediente.TERMINADO
                    Return bdGestionSeltefen.expedientessiniestros_eiac.ClavesEstadoExpedienteEnum.TERMINADO
                Case Else
                    Return bdGestionSeltefen.expedientessiniestros_eiac.ClavesEstadoExpedienteEnum.DESCONOCIDA
            End Select
        Catch ex As Exception
            Return bdGestionSeltefen.expedientessiniestros_eiac.ClavesEstadoExpedienteEnum.DESCONOCIDA
        End Try
    End Function


#Region "Copia de bd"
    ''' <summary>
    ''' These numbers are the codes DescripcionEstadoExpediente reads from EstadoExpediente: 1 to 5
    ''' for the five known states, and 99 for DESCONOCIDA, which ObtieneEstadoExpedienteV6 returns
    ''' for unmapped keys. Changing a number here changes both that function's result and how a
    ''' stored code is named.
    ''' </summary>
    Public Enum ClavesEstadoExpedienteEnum
        DECLARADO = 1
        LIQUIDADO = 2
        PENDIENTE = 3
        REAPERTURA = 4
        TERMINADO = 5
        DESCONOCIDA = 99
    End Enum

    ''' <summary>
    ''' Casts the stored integer to ClavesEstadoExpedienteEnum and takes its name. For example, 3
    ''' gives PENDIENTE and 99 gives DESCONOCIDA, while 7, which has no member, comes back as the
    ''' digit 7. Underscores become spaces, which changes none of the current names. With no EDM or
    ''' DataMember attribute, it is neither mapped nor serialized by the data contract.
    ''' </summary>
    Public ReadOnly Property DescripcionEstadoExpediente As String
        Get
            Return CType(Me.EstadoExpediente, ClavesEstadoExpedienteEnum).ToString.Replace("_", " ")
        End Get

    End Property
#End Region

    ''' <summary>
    ''' Assigns only the non-nullable columns through the setters, so a Nothing numeroExpediente
    ''' throws from SetValidValue. idSiniestroEIAC is set as a plain integer, and the
    ''' siniestros_eiac navigation property is not touched.
    ''' </summary>
    Public Shared Function Createexpedientessiniestros_eiac(ByVal idExpedienteEIAC As Integer, ByVal numeroExpediente As String, ByVal estadoExpediente As Integer, ByVal idSiniestroEIAC As Integer, ByVal numeroOrden As Integer) As expedientessiniestros_eiac
        Dim expediente As New expedientessiniestros_eiac()
        expediente.idExpedienteEIAC = idExpedienteEIAC
        expediente.NumeroExpediente = numeroExpediente
        expediente.EstadoExpediente = estadoExpediente
        expediente.idSiniestroEIAC = idSiniestroEIAC
        expediente.NumeroOrden = numeroOrden
        Return expediente
    End Function

    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property idExpedienteEIAC() As Integer
        Get
            Return _idExpedienteEIAC
        End Get
        Set(ByVal value As Integer)
            ' Only the key setter skips notifications when the value is unchanged; the others
            ' report a change on every assignment, even of the same value.
            If Not (_idExpedienteEIAC = value) Then
                ReportPropertyChanging("idExpedienteEIAC")
                _idExpedienteEIAC = StructuralObject.SetValidValue(value, "idExpedienteEIAC")
                ReportPropertyChanged("idExpedienteEIAC")
            End If
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property NumeroExpediente() As String
        Get
            Return _NumeroExpediente
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("NumeroExpediente")
            ' False marks NumeroExpediente non-nullable, so Nothing raises a ConstraintException
            ' rather than being stored.
            _NumeroExpediente = StructuralObject.SetValidValue(value, False, "NumeroExpediente")
            ReportPropertyChanged("NumeroExpediente")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property EstadoExpediente() As Integer
        Get
            Return _EstadoExpediente
        End Get
        Set(ByVal value As Integer)
            ReportPropertyChanging("EstadoExpediente")
            ' There is no range check, so any Integer is accepted, including codes with no
            ' ClavesEstadoExpedienteEnum member, which DescripcionEstadoExpediente then shows as
            ' digits.
            _EstadoExpediente = StructuralObject.SetValidValue(value, "EstadoExpediente")
            ReportPropertyChanged("EstadoExpediente")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property ImporteReserva() As Nullable(Of Double)
        Get
            Return _ImporteReserva
        End Get
        Set(ByVal value As Nullable(Of Double))
            ReportPropertyChanging("ImporteReserva")
            _ImporteReserva = StructuralObject.SetValidValue(value, "ImporteReserva")
            ReportPropertyChanged("ImporteReserva")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property TotalPagos() As Nullable(Of Double)
        Get
            Return _TotalPagos
        End Get
        Set(ByVal value As Nullable(Of Double))
            ReportPropertyChanging("TotalPagos")
            _TotalPagos = StructuralObject.SetValidValue(value, "TotalPagos")
            ReportPropertyChanged("TotalPagos")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property TotalRecobros() As Nullable(Of Double)
        Get
            Return _TotalRecobros
        End Get
        Set(ByVal value As Nullable(Of Double))
            ReportPropertyChanging("TotalRecobros")
            _TotalRecobros = StructuralObject.SetValidValue(value, "TotalRecobros")
            ReportPropertyChanged("TotalRecobros")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property FechaInicio() As Nullable(Of DateTime)
        Get
            Return _FechaInicio
        End Get
        Set(ByVal value As Nullable(Of DateTime))
            ReportPropertyChanging("FechaInicio")
            ' These setters enforce no ordering between FechaInicio and FechaFin.
            _FechaInicio = StructuralObject.SetValidValue(value, "FechaInicio")
            ReportPropertyChanged("FechaInicio")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property FechaFin() As Nullable(Of DateTime)
        Get
            Return _FechaFin
        End Get
        Set(ByVal value As Nullable(Of DateTime))
            ReportPropertyChanging("FechaFin")
            _FechaFin = StructuralObject.SetValidValue(value, "FechaFin")
            ReportPropertyChanged("FechaFin")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property idSiniestroEIAC() As Integer
        Get
            Return _idSiniestroEIAC
        End Get
        Set(ByVal value As Integer)
            ReportPropertyChanging("idSiniestroEIAC")
            _idSiniestroEIAC = StructuralObject.SetValidValue(value, "idSiniestroEIAC")
            ReportPropertyChanged("idSiniestroEIAC")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property NumeroOrden() As Integer
        Get
            Return _NumeroOrden
        End Get
        Set(ByVal value As Integer)
            ReportPropertyChanging("NumeroOrden")
            _NumeroOrden = StructuralObject.SetValidValue(value, "NumeroOrden")
            ReportPropertyChanged("NumeroOrden")
        End Set
    End Property

    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("gestionseltefenModel", "fk_expedientessiniestroseiac_siniestroseiac", "siniestros_eiac")>
    Public Property siniestros_eiac() As siniestros_eiac
        Get
            ' Returns the related claim through the fk_expedientessiniestroseiac_siniestroseiac
            ' association, or Nothing if none is related or loaded. Assigning a claim or Nothing
            ' changes the relationship in the context.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of siniestros_eiac)("gestionseltefenModel.fk_expedientessiniestroseiac_siniestroseiac", "siniestros_eiac").Value
        End Get
        Set(ByVal value As siniestros_eiac)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of siniestros_eiac)("gestionseltefenModel.fk_expedientessiniestroseiac_siniestroseiac", "siniestros_eiac").Value = value
        End Set
    End Property

    <BrowsableAttribute(False)>
    <DataMemberAttribute()>
    Public Property siniestros_eiacReference() As EntityReference(Of siniestros_eiac)
        Get
            ' Exposes the EntityReference so callers can load the claim or read its key. The
            ' association and role names are looked up as strings and must match the model.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of siniestros_eiac)("gestionseltefenModel.fk_expedientessiniestroseiac_siniestroseiac", "siniestros_eiac")
        End Get
        Set(ByVal value As EntityReference(Of siniestros_eiac))
            ' Nothing is ignored. A non-null reference, such as one set by the data contract
            ' deserializer, is connected through InitializeRelatedReference.
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of siniestros_eiac)("gestionseltefenModel.fk_expedientessiniestroseiac_siniestroseiac", "siniestros_eiac", value)
            End If
        End Set
    End Property

End Class
