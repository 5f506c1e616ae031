' Maps a commission row for Entity Framework as an EntityObject keyed by idComisionAgente. It
' holds nullable integer ids, a nullable Limite and four nullable commission amounts, plus
' navigation to agentes, companias and ramos through three named relationships in
' gestionseltefenModel. Every mapped setter wraps its assignment in ReportPropertyChanging and
' ReportPropertyChanged so the object context tracks edits, while AEliminar sits outside that
' mechanism. Createcomisionesagentes fills only the key, so every other value starts as Nothing.
Imports System.ComponentModel
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization
Imports System.Xml.Serialization

<EdmEntityTypeAttribute(NamespaceName:="gestionseltefenModel", Name:="comisionesagentes"), Serializable(), DataContract(IsReference:=True)> _
Public Class comisionesagentes
    Inherits EntityObject

    Private _idComisionAgente As Integer
    ''' <summary>
    ''' Nothing in these nullable fields means no value was stored, and the setters pass Nothing
    ''' through unchanged.
    ''' </summary>
    Private _idAgente As Nullable(Of Integer)
    Private _idCompania As Nullable(Of Integer)
    Private _idRamo As Nullable(Of Integer)
    ''' <summary>
    ''' Limite and the four amounts after it are Nullable(Of Double), so Nothing stays distinct from
    ''' 0.
    ''' </summary>
    Private _Limite As Nullable(Of Double)
    Private _ComisionMenorIgualLimiteEmision As Nullable(Of Double)
    Private _ComisionMenorIgualLimiteCartera As Nullable(Of Double)
    Private _ComisionMayorLimiteEmision As Nullable(Of Double)
    Private _ComisionMayorLimiteCartera As Nullable(Of Double)

    #Region "Borrar"
    ''' <summary>
    ''' Plain auto-property with no EdmScalarProperty, so it is not mapped to a column, and no
    ''' DataMember, so DataContract serialization drops it. Setting it reports no change, so the
    ''' context never marks the entity modified because of it.
    ''' </summary>
    Public Property AEliminar As Boolean

    #End Region

    ''' <summary>
    ''' Only the key is required, so every other scalar and each navigation starts as Nothing.
    ''' </summary>
    Public Shared Function Createcomisionesagentes(ByVal idComisionAgente As Integer) As comisionesagentes
        Dim entidad As comisionesagentes = New comisionesagentes()
        entidad.idComisionAgente = idComisionAgente
        Return entidad
    End Function

    <EdmScalarProperty(EntityKeyProperty:=True, IsNullable:=False), DataMember()> _
    Public Property idComisionAgente() As Integer
        Get
            Return _idComisionAgente
        End Get
        Set(ByVal value As Integer)
            ' This equality guard appears only on the key setter, so reassigning the same id
            ' raises no notifications.
            If (_idComisionAgente <> value) Then
                ReportPropertyChanging("idComisionAgente")
                _idComisionAgente = StructuralObject.SetValidValue(value, "idComisionAgente")
                ReportPropertyChanged("idComisionAgente")
            End If
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), DataMember()> _
    Public Property idAgente() As Nullable(Of Integer)
        Get
            Return _idAgente
        End Get
        Set(ByVal value As Nullable(Of Integer))
            ' Unlike the key setter, this setter and the ones after it report a change even when
            ' the new value equals the old one.
            ReportPropertyChanging("idAgente")
            _idAgente = StructuralObject.SetValidValue(value, "idAgente")
            ReportPropertyChanged("idAgente")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), DataMember()> _
    Public Property idCompania() As Nullable(Of Integer)
        Get
            Return _idCompania
        End Get
        Set(ByVal value As Nullable(Of Integer))
            ReportPropertyChanging("idCompania")
            _idCompania = StructuralObject.SetValidValue(value, "idCompania")
            ReportPropertyChanged("idCompania")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), DataMember()> _
    Public Property idRamo() As Nullable(Of Integer)
        Get
            Return _idRamo
        End Get
        Set(ByVal value As Nullable(Of Integer))
            ReportPropertyChanging("idRamo")
            _idRamo = StructuralObject.SetValidValue(value, "idRamo")
            ReportPropertyChanged("idRamo")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), DataMember()> _
    Public Property Limite() As Nullable(Of Double)
        Get
            Return _Limite
        End Get
        Set(ByVal value As Nullable(Of Double))
            ReportPropertyChanging("Limite")
            ' The Nullable(Of Double) overload of SetValidValue passes the value through, Nothing
            ' included.
            _Limite = StructuralObject.SetValidValue(value, "Limite")
            ReportPropertyChanged("Limite")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), DataMember()> _
    Public Property ComisionMenorIgualLimiteEmision() As Nullable(Of Double)
        Get
            Return _ComisionMenorIgualLimiteEmision
        End Get
        Set(ByVal value As Nullable(Of Double))
            ReportPropertyChanging("ComisionMenorIgualLimiteEmision")
            _ComisionMenorIgualLimiteEmision = StructuralObject.SetValidValue(value, "ComisionMenorIgualLimiteEmision")
            ReportPropertyChanged("ComisionMenorIgualLimiteEmision")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), DataMember()> _
    Public Property ComisionMenorIgualLimiteCartera() As Nullable(Of Double)
        Get
            Return _ComisionMenorIgualLimiteCartera
        End Get
        Set(ByVal value As Nullable(Of Double))
            ReportPropertyChanging("ComisionMenorIgualLimiteCartera")
            _ComisionMenorIgualLimiteCartera = StructuralObject.SetValidValue(value, "ComisionMenorIgualLimiteCartera")
            ReportPropertyChanged("ComisionMenorIgualLimiteCartera")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), DataMember()> _
    Public Property ComisionMayorLimiteEmision() As Nullable(Of Double)
        Get
            Return _ComisionMayorLimiteEmision
        End Get
        Set(ByVal value As Nullable(Of Double))
            ReportPropertyChanging("ComisionMayorLimiteEmision")
            _ComisionMayorLimiteEmision = StructuralObject.SetValidValue(value, "ComisionMayorLimiteEmision")
            ReportPropertyChanged("ComisionMayorLimiteEmision")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), DataMember()> _
    Public Property ComisionMayorLimiteCartera() As Nullable(Of Double)
        Get
            Return _ComisionMayorLimiteCartera
        End Get
        Set(ByVal value As Nullable(Of Double))
            ReportPropertyChanging("ComisionMayorLimiteCartera")
            _ComisionMayorLimiteCartera = StructuralObject.SetValidValue(value, "ComisionMayorLimiteCartera")
            ReportPropertyChanged("ComisionMayorLimiteCartera")
        End Set
    End Property

    ''' <summary>
    ''' Returns the related agentes held by the RelationshipManager, or Nothing when no agent is
    ''' loaded or assigned. The relationship and role strings are matched literally against the
    ''' model metadata.
    ''' </summary>
    <XmlIgnore(), SoapIgnore(), DataMember(), EdmRelationshipNavigationProperty("gestionseltefenModel", "comisionesagentes_agentes", "agentes")> _
    Public Property agentes() As agentes
        Get
            Return DirectCast(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of agentes)("gestionseltefenModel.comisionesagentes_agentes", "agentes").Value
        End Get
        Set(ByVal value As agentes)
            ' Assigning Nothing clears the link to the agent.
            DirectCast(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of agentes)("gestionseltefenModel.comisionesagentes_agentes", "agentes").Value = value
        End Set
    End Property

    ''' <summary>
    ''' Browsable(False) hides the reference from designers. Use it to call Load or read IsLoaded
    ''' before reading agentes. The setter ignores Nothing and attaches any other reference through
    ''' InitializeRelatedReference, as happens when a DataContract copy is read back.
    ''' </summary>
    <Browsable(False), DataMember()> _
    Public Property agentesReference() As EntityReference(Of agentes)
        Get
            Return DirectCast(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of agentes)("gestionseltefenModel.comisionesagentes_agentes", "agentes")
        End Get
        Set(ByVal value As EntityReference(Of agentes))
            If (Not value Is Nothing) Then
                DirectCast(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of agentes)("gestionseltefenModel.comisionesagentes_agentes", "agentes", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' The relationship name comisionesagentes_compañias contains ñ, while the role name companias
    ''' does not. Both strings are matched literally, so the file encoding must keep the ñ intact or
    ''' the relationship is not found at run time.
    ''' </summary>
    <XmlIgnore(), SoapIgnore(), DataMember(), EdmRelationshipNavigationProperty("gestionseltefenModel", "comisionesagentes_compañias", "companias")> _
    Public Property companias() As companias
        Get
            Return DirectCast(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of companias)("gestionseltefenModel.comisionesagentes_compañias", "companias").Value
        End Get
        Set(ByVal value As companias)
            DirectCast(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of companias)("gestionseltefenModel.comisionesagentes_compañias", "companias").Value = value
        End Set
    End Property

    ''' <summary>
    ''' Follows the same pattern as agentesReference, keyed on the compañias relationship name. A
    ''' Nothing assignment is ignored rather than clearing the reference.
    ''' </summary>
    <Browsable(False), DataMember()> _
    Public Property companiasReference() As EntityReference(Of companias)
        Get
            Return DirectCast(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of companias)("gestionseltefenModel.comisionesagentes_compañias", "companias")
        End Get
        Set(ByVal value As EntityReference(Of companias))
            If (Not value Is Nothing) Then
                DirectCast(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of companias)("gestionseltefenModel.comisionesagentes_compañias", "companias", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' Third navigation, resolved through the comisionesagentes_ramos relationship with role ramos.
    ''' The setter replaces the current ramos, and assigning Nothing removes it.
    ''' </summary>
    <XmlIgnore(), SoapIgnore(), DataMember(), EdmRelationshipNavigationProperty("gestionseltefenModel", "comisionesagentes_ramos", "ramos")> _
    Public Property ramos() As ramos
        Get
            Return DirectCast(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of ramos)("gestionseltefenModel.comisionesagentes_ramos", "ramos").Value
        End Get
        Set(ByVal value As ramos)
            DirectCast(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of ramos)("gestionseltefenModel.comisionesagentes_ramos", "ramos").Value = value
        End Set
    End Property

    ''' <summary>
    ''' Exposes the ramos EntityReference. A DataContract-deserialized reference arrives through
    ''' this setter and is attached only when it is not Nothing.
    ''' </summary>
    <Browsable(False), DataMember()> _
    Public Property ramosReference() As EntityReference(Of ramos)
        Get
            Return DirectCast(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of ramos)("gestionseltefenModel.comisionesagentes_ramos", "ramos")
        End Get
        Set(ByVal value As EntityReference(Of ramos))
            If (Not value Is Nothing) Then
                DirectCast(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of ramos)("gestionseltefenModel.comisionesagentes_ramos", "ramos", value)
            End If
        End Set
    End Property

End Class
