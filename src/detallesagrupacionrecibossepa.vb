' Represents one detallesagrupacionrecibossepa row as an Entity Framework EntityObject that links
' an agrupacionrecibossepa entity with a recibos entity. Both link ids are nullable, so the
' factory sets only the key, and an instance can exist with neither side filled. Scalar setters
' report to the change tracker around a SetValidValue store, guarding only the key against
' same-value writes. The two navigation properties read and write through the RelationshipManager
' by association and role name.
Imports System.ComponentModel
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization
Imports System.Xml.Serialization

''' <summary>
''' DataContract with IsReference:=True serializes an object reached more than once a single time,
''' which matters when both navigation properties are followed in the same graph.
''' </summary>
<Serializable()>
<EdmEntityTypeAttribute(NamespaceName:="gestionseltefenModel", Name:="detallesagrupacionrecibossepa")>
<DataContractAttribute(IsReference:=True)>
Public Class detallesagrupacionrecibossepa
    Inherits EntityObject

    ''' <summary>
    ''' Example: Createdetallesagrupacionrecibossepa(4) returns an instance with key 4 and with
    ''' idAgrupacionRecibosSepa and idRecibo both Nothing, so HasValue is False on each.
    ''' </summary>
    Public Shared Function Createdetallesagrupacionrecibossepa(ByVal idDetallesAgrupacionRecibosSEPA As Integer) As detallesagrupacionrecibossepa
        Dim detallesagrupacionrecibossepa As New detallesagrupacionrecibossepa()
        detallesagrupacionrecibossepa.idDetallesAgrupacionRecibosSEPA = idDetallesAgrupacionRecibosSEPA
        Return detallesagrupacionrecibossepa
    End Function

    ''' <summary>
    ''' Key setter: when the incoming value equals the current one, it skips the hooks and both
    ''' notifications. The tracker can reject a key change on an attached entity.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false)>
    <DataMemberAttribute()>
    Public Property idDetallesAgrupacionRecibosSEPA() As Integer
        Get
            Return Me._idDetallesAgrupacionRecibosSEPA
        End Get
        Set
            If (Me._idDetallesAgrupacionRecibosSEPA <> value) Then
                Me.OnidDetallesAgrupacionRecibosSEPAChanging(value)
                Me.ReportPropertyChanging("idDetallesAgrupacionRecibosSEPA")
                ' The Integer overload of SetValidValue returns the value unchanged, since there
                ' is no null case to check.
                Me._idDetallesAgrupacionRecibosSEPA = StructuralObject.SetValidValue(value, "idDetallesAgrupacionRecibosSEPA")
                Me.ReportPropertyChanged("idDetallesAgrupacionRecibosSEPA")
                Me.OnidDetallesAgrupacionRecibosSEPAChanged
            End If
        End Set
    End Property
    Private _idDetallesAgrupacionRecibosSEPA As Integer
    Partial Private Sub OnidDetallesAgrupacionRecibosSEPAChanging(ByVal value As Integer)
    End Sub
    Partial Private Sub OnidDetallesAgrupacionRecibosSEPAChanged()
    End Sub

    ''' <summary>
    ''' Nullable(Of Integer): Nothing is stored as given. Callers reading it must check HasValue
    ''' before using Value, or Value throws an InvalidOperationException.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>
    <DataMemberAttribute()>
    Public Property idAgrupacionRecibosSepa() As Global.System.Nullable(Of Integer)
        Get
            Return Me._idAgrupacionRecibosSepa
        End Get
        Set
            ' There is no equality guard, so assigning the same value, such as Nothing over
            ' Nothing, still raises both hooks and notifications.
            Me.OnidAgrupacionRecibosSepaChanging(value)
            Me.ReportPropertyChanging("idAgrupacionRecibosSepa")
            Me._idAgrupacionRecibosSepa = StructuralObject.SetValidValue(value, "idAgrupacionRecibosSepa")
            Me.ReportPropertyChanged("idAgrupacionRecibosSepa")
            Me.OnidAgrupacionRecibosSepaChanged
        End Set
    End Property
    Private _idAgrupacionRecibosSepa As Global.System.Nullable(Of Integer)
    Partial Private Sub OnidAgrupacionRecibosSepaChanging(ByVal value As Global.System.Nullable(Of Integer))
    End Sub
    Partial Private Sub OnidAgrupacionRecibosSepaChanged()
    End Sub

    ''' <summary>
    ''' Same nullable-id pattern as idAgrupacionRecibosSepa. Nothing here updates the recibos
    ''' navigation property when this value changes.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>
    <DataMemberAttribute()>
    Public Property idRecibo() As Global.System.Nullable(Of Integer)
        Get
            Return Me._idRecibo
        End Get
        Set
            Me.OnidReciboChanging(value)
            Me.ReportPropertyChanging("idRecibo")
            Me._idRecibo = StructuralObject.SetValidValue(value, "idRecibo")
            Me.ReportPropertyChanged("idRecibo")
            Me.OnidReciboChanged
        End Set
    End Property
    Private _idRecibo As Global.System.Nullable(Of Integer)
    Partial Private Sub OnidReciboChanging(ByVal value As Global.System.Nullable(Of Integer))
    End Sub
    Partial Private Sub OnidReciboChanged()
    End Sub

    ''' <summary>
    ''' The getter returns the Value of the reference found by
    ''' "gestionseltefenModel.detallesagrupacionrecibossepa_agrupacionrecibossepa" and the role
    ''' "agrupacionrecibossepa", which is Nothing until an entity is attached or loaded. The setter
    ''' replaces the relationship through the same reference.
    ''' </summary>
    <XmlIgnoreAttribute(),  _
     SoapIgnoreAttribute(),  _
     DataMemberAttribute(),  _
     EdmRelationshipNavigationPropertyAttribute("gestionseltefenModel", "detallesagrupacionrecibossepa_agrupacionrecibossepa", "agrupacionrecibossepa")>  _
    Public Property agrupacionrecibossepa() As bdGestionSeltefen.agrupacionrecibossepa
        Get
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of bdGestionSeltefen.agrupacionrecibossepa)("gestionseltefenModel.detallesagrupacionrecibossepa_agrupacionrecibossepa", "agrupacionrecibossepa").Value
        End Get
        Set
            CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of bdGestionSeltefen.agrupacionrecibossepa)("gestionseltefenModel.detallesagrupacionrecibossepa_agrupacionrecibossepa", "agrupacionrecibossepa").Value = value
        End Set
    End Property

    ''' <summary>
    ''' Returns the EntityReference for explicit loading or inspection. The setter, reached through
    ''' DataMember deserialization, binds a supplied reference and ignores Nothing.
    ''' </summary>
    <BrowsableAttribute(false),  _
     DataMemberAttribute()>  _
    Public Property agrupacionrecibossepaReference() As EntityReference(Of bdGestionSeltefen.agrupacionrecibossepa)
        Get
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of bdGestionSeltefen.agrupacionrecibossepa)("gestionseltefenModel.detallesagrupacionrecibossepa_agrupacionrecibossepa", "agrupacionrecibossepa")
        End Get
        Set
            If (Not (value) Is Nothing) Then
                CType(Me,IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of bdGestionSeltefen.agrupacionrecibossepa)("gestionseltefenModel.detallesagrupacionrecibossepa_agrupacionrecibossepa", "agrupacionrecibossepa", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' XmlIgnore and SoapIgnore keep XML and SOAP serializers off this property, while DataMember
    ''' keeps it for data contract serialization. Its association and role strings must match the
    ''' model.
    ''' </summary>
    <XmlIgnoreAttribute(),  _
     SoapIgnoreAttribute(),  _
     DataMemberAttribute(),  _
     EdmRelationshipNavigationPropertyAttribute("gestionseltefenModel", "detallesagrupacionrecibossepa_recibos", "recibos")>  _
    Public Property recibos() As bdGestionSeltefen.recibos
        Get
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of bdGestionSeltefen.recibos)("gestionseltefenModel.detallesagrupacionrecibossepa_recibos", "recibos").Value
        End Get
        Set
            CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of bdGestionSeltefen.recibos)("gestionseltefenModel.detallesagrupacionrecibossepa_recibos", "recibos").Value = value
        End Set
    End Property

    ''' <summary>
    ''' Reference form of recibos. It is hidden from designers by Browsable(false), and the setter
    ''' leaves the current reference in place when given Nothing.
    ''' </summary>
    <BrowsableAttribute(false),  _
     DataMemberAttribute()>  _
    Public Property recibosReference() As EntityReference(Of bdGestionSeltefen.recibos)
        Get
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of bdGestionSeltefen.recibos)("gestionseltefenModel.detallesagrupacionrecibossepa_recibos", "recibos")
        End Get
        Set
            If (Not (value) Is Nothing) Then
                CType(Me,IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of bdGestionSeltefen.recibos)("gestionseltefenModel.detallesagrupacionrecibossepa_recibos", "recibos", value)
            End If
        End Set
    End Property
End Class
