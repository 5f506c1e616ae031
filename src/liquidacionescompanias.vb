' Defines an Entity Framework entity object whose scalar properties (key, date, type id, amount
' and four optional values) map to model columns, and whose navigation properties reach related
' asientos, enumeraciones, pagosliquidacionescias and a collection of
' liquidacionescompaniasrecibos links. Every scalar setter wraps the write in
' ReportPropertyChanging/ReportPropertyChanged, so an attached ObjectContext records the change
' before SaveChanges. Navigation properties keep no fields of their own; they go through the
' RelationshipManager using relationship names that must match the gestionseltefenModel strings
' exactly. Compañía is a computed, unmapped value built by walking from the first receipt link to
' a company name.
Imports System.ComponentModel
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization
Imports System.Xml.Serialization

''' <summary>
''' IsReference:=True makes the DataContract serializer keep object identity, so an entity reached
''' twice through the navigation properties is written once and cycles back to this entity do not
''' recurse.
''' </summary>
<Serializable()> _
<System.Runtime.Serialization.DataContract(IsReference:=True)> _
<EdmEntityTypeAttribute(NamespaceName:="gestionseltefenModel", Name:="liquidacionescompanias")> _
Public Class liquidacionescompanias
    Inherits EntityObject


    ''' <summary>
    ''' Carries no EdmScalarProperty or DataMember attribute, so it is neither stored nor serialized
    ''' and has no setter. The name comes only from the first link in liquidacionescompaniasrecibos.
    ''' If links point to different companies, the others are ignored. The chain recibos, polizassg,
    ''' companias must already be loaded and set for the lookup to succeed.
    ''' </summary>
    Public ReadOnly Property Compañía As String
        Get
            ' Any and First act on whatever links the collection holds at this moment. An empty
            ' collection gives the empty string rather than an error.
            If liquidacionescompaniasrecibos.Any Then
                Return liquidacionescompaniasrecibos.First.recibos.polizassg.companias.Nombre
            Else
                Return ""
            End If
        End Get
    End Property

    ''' <summary>
    ''' Sets only the four columns declared non-nullable. ReferenciaHP, idAsiento,
    ''' idPagoLiquidacionCia and NumeroGeneracion stay Nothing, and the new object is not attached
    ''' to any context.
    ''' </summary>
    Public Shared Function Createliquidacionescompanias(ByVal idLiquidacionCia As Integer, ByVal fecha As Date, ByVal idTipoLiquidacion As Integer, ByVal importe As Double) As liquidacionescompanias
        Dim liquidacionescompanias As New liquidacionescompanias()
        liquidacionescompanias.idLiquidacionCia = idLiquidacionCia
        liquidacionescompanias.Fecha = fecha
        liquidacionescompanias.idTipoLiquidacion = idTipoLiquidacion
        liquidacionescompanias.Importe = importe
        Return liquidacionescompanias
    End Function


    ''' <summary>
    ''' Marked as the entity key in the model. It is the only setter that compares before reporting.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)> _
    <DataMemberAttribute()> _
    Public Property idLiquidacionCia() As Integer
        Get
            Return Me._idLiquidacionCia
        End Get
        Set(ByVal value As Integer)
            ' Assigning the value the property already holds, such as 0 on a fresh object, skips
            ' both notifications, so the tracker sees no change to the key.
            If Me._idLiquidacionCia <> value Then
                Me.ReportPropertyChanging("idLiquidacionCia")
                ' For a non-nullable Integer, SetValidValue hands the value back unchanged. The
                ' call keeps the same pattern as the other setters.
                Me._idLiquidacionCia = StructuralObject.SetValidValue(value, "idLiquidacionCia")
                Me.ReportPropertyChanged("idLiquidacionCia")
            End If
        End Set
    End Property
    Private _idLiquidacionCia As Integer

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)> _
    <DataMemberAttribute()> _
    Public Property Fecha() As Date
        Get
            Return Me._Fecha
        End Get
        Set(ByVal value As Date)
            ' Unlike the key, this setter reports even when the new date equals the old one.
            ' Writing the same value still passes through change notification.
            Me.ReportPropertyChanging("Fecha")
            Me._Fecha = StructuralObject.SetValidValue(value, "Fecha")
            Me.ReportPropertyChanged("Fecha")
        End Set
    End Property
    Private _Fecha As Date

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)> _
    <DataMemberAttribute()> _
    Public Property idTipoLiquidacion() As Integer
        Get
            Return Me._idTipoLiquidacion
        End Get
        Set(ByVal value As Integer)
            Me.ReportPropertyChanging("idTipoLiquidacion")
            Me._idTipoLiquidacion = StructuralObject.SetValidValue(value, "idTipoLiquidacion")
            Me.ReportPropertyChanged("idTipoLiquidacion")
        End Set
    End Property
    Private _idTipoLiquidacion As Integer

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property ReferenciaHP() As String
        Get
            Return Me._ReferenciaHP
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("ReferenciaHP")
            ' The True argument permits Nothing, matching IsNullable:=True on the attribute.
            ' Without it a null string would be rejected here.
            Me._ReferenciaHP = StructuralObject.SetValidValue(value, True, "ReferenciaHP")
            Me.ReportPropertyChanged("ReferenciaHP")
        End Set
    End Property
    Private _ReferenciaHP As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property idAsiento() As Nullable(Of Integer)
        Get
            Return Me._idAsiento
        End Get
        Set(ByVal value As Nullable(Of Integer))
            Me.ReportPropertyChanging("idAsiento")
            ' Nullable(Of Integer) lets the column hold no value. HasValue is False until a value
            ' is assigned, for example by the factory leaving it unset.
            Me._idAsiento = StructuralObject.SetValidValue(value, "idAsiento")
            Me.ReportPropertyChanged("idAsiento")
        End Set
    End Property
    Private _idAsiento As Nullable(Of Integer)

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property idPagoLiquidacionCia() As Nullable(Of Integer)
        Get
            Return Me._idPagoLiquidacionCia
        End Get
        Set(ByVal value As Nullable(Of Integer))
            Me.ReportPropertyChanging("idPagoLiquidacionCia")
            Me._idPagoLiquidacionCia = StructuralObject.SetValidValue(value, "idPagoLiquidacionCia")
            Me.ReportPropertyChanged("idPagoLiquidacionCia")
        End Set
    End Property
    Private _idPagoLiquidacionCia As Nullable(Of Integer)

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)> _
    <DataMemberAttribute()> _
    Public Property Importe() As Double
        Get
            Return Me._Importe
        End Get
        Set(ByVal value As Double)
            Me.ReportPropertyChanging("Importe")
            ' Stored as Double, so amounts keep binary floating-point precision. For example, 0.1
            ' + 0.2 does not compare equal to 0.3.
            Me._Importe = StructuralObject.SetValidValue(value, "Importe")
            Me.ReportPropertyChanged("Importe")
        End Set
    End Property
    Private _Importe As Double

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property NumeroGeneracion() As Nullable(Of Integer)
        Get
            Return Me._NumeroGeneracion
        End Get
        Set(ByVal value As Nullable(Of Integer))
            Me.ReportPropertyChanging("NumeroGeneracion")
            Me._NumeroGeneracion = StructuralObject.SetValidValue(value, "NumeroGeneracion")
            Me.ReportPropertyChanged("NumeroGeneracion")
        End Set
    End Property
    Private _NumeroGeneracion As Nullable(Of Integer)

    ''' <summary>
    ''' XmlIgnore and SoapIgnore keep XML and SOAP serializers from following the relationship,
    ''' while DataMember still includes it in DataContract serialization, where IsReference on the
    ''' class handles cycles.
    ''' </summary>
    <XmlIgnore()> _
    <SoapIgnore()> _
    <DataMemberAttribute()> _
    <EdmRelationshipNavigationPropertyAttribute("gestionseltefenModel", "liquidacionescompanias_asientos", "asientos")> _
    Public Property asientos() As asientos
        Get
            ' Value on the EntityReference is Nothing when no related asientos is loaded or none
            ' exists. The getter does not distinguish these two cases.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of asientos)("gestionseltefenModel.liquidacionescompanias_asientos", "asientos").Value
        End Get
        Set(ByVal value As asientos)
            ' Assigning Nothing clears the relationship in the manager. Assigning an entity sets
            ' it on the same reference the getter reads.
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of asientos)("gestionseltefenModel.liquidacionescompanias_asientos", "asientos").Value = value
        End Set
    End Property

    ''' <summary>
    ''' BrowsableAttribute(False) hides the raw reference from designers and property grids. Code
    ''' uses it to call Load or to inspect IsLoaded without touching Value.
    ''' </summary>
    <BrowsableAttribute(False)> _
    <DataMemberAttribute()> _
    Public Property asientosReference() As EntityReference(Of asientos)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of asientos)("gestionseltefenModel.liquidacionescompanias_asientos", "asientos")
        End Get
        Set(ByVal value As EntityReference(Of asientos))
            ' A Nothing value is ignored rather than clearing the relationship. A deserialized
            ' reference is only handed to InitializeRelatedReference when one was supplied.
            If Not value Is Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of asientos)("gestionseltefenModel.liquidacionescompanias_asientos", "asientos", value)
            End If
        End Set
    End Property

    <XmlIgnore()> _
    <SoapIgnore()> _
    <DataMemberAttribute()> _
    <EdmRelationshipNavigationPropertyAttribute("gestionseltefenModel", "liquidacionescompanias_tipo", "enumeraciones")> _
    Public Property enumeraciones() As enumeraciones
        Get
            ' The relationship is named liquidacionescompanias_tipo while the property and role
            ' are enumeraciones. Lookups must use the relationship string, not the property name.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of enumeraciones)("gestionseltefenModel.liquidacionescompanias_tipo", "enumeraciones").Value
        End Get
        Set(ByVal value As enumeraciones)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of enumeraciones)("gestionseltefenModel.liquidacionescompanias_tipo", "enumeraciones").Value = value
        End Set
    End Property

    <BrowsableAttribute(False)> _
    <DataMemberAttribute()> _
    Public Property enumeracionesReference() As EntityReference(Of enumeraciones)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of enumeraciones)("gestionseltefenModel.liquidacionescompanias_tipo", "enumeraciones")
        End Get
        Set(ByVal value As EntityReference(Of enumeraciones))
            If Not value Is Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of enumeraciones)("gestionseltefenModel.liquidacionescompanias_tipo", "enumeraciones", value)
            End If
        End Set
    End Property

    <XmlIgnore()> _
    <SoapIgnore()> _
    <DataMemberAttribute()> _
    <EdmRelationshipNavigationPropertyAttribute("gestionseltefenModel", "liquidacionescompanias_pagosliquidacionescia", "pagosliquidacionescias")> _
    Public Property pagosliquidacionescias() As pagosliquidacionescias
        Get
            ' Returns the single related payment through the
            ' liquidacionescompanias_pagosliquidacionescia relationship. Like the other
            ' references, it yields Nothing when the payment is not loaded.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of pagosliquidacionescias)("gestionseltefenModel.liquidacionescompanias_pagosliquidacionescia", "pagosliquidacionescias").Value
        End Get
        Set(ByVal value As pagosliquidacionescias)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of pagosliquidacionescias)("gestionseltefenModel.liquidacionescompanias_pagosliquidacionescia", "pagosliquidacionescias").Value = value
        End Set
    End Property

    <BrowsableAttribute(False)> _
    <DataMemberAttribute()> _
    Public Property pagosliquidacionesciasReference() As EntityReference(Of pagosliquidacionescias)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of pagosliquidacionescias)("gestionseltefenModel.liquidacionescompanias_pagosliquidacionescia", "pagosliquidacionescias")
        End Get
        Set(ByVal value As EntityReference(Of pagosliquidacionescias))
            If Not value Is Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of pagosliquidacionescias)("gestionseltefenModel.liquidacionescompanias_pagosliquidacionescia", "pagosliquidacionescias", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' The relationship string contains ñ (liquidacionescompañiasrecibos_liquidacionescompañias)
    ''' while the role and property names use plain n. Both spellings must match the model exactly
    ''' or the RelationshipManager cannot resolve the end.
    ''' </summary>
    <XmlIgnore()> _
    <SoapIgnore()> _
    <DataMemberAttribute()> _
    <EdmRelationshipNavigationPropertyAttribute("gestionseltefenModel", "liquidacionescompañiasrecibos_liquidacionescompañias", "liquidacionescompaniasrecibos")> _
    Public Property liquidacionescompaniasrecibos() As EntityCollection(Of liquidacionescompaniasrecibos)
        Get
            ' Returns the live EntityCollection owned by the RelationshipManager, not a copy. Add
            ' and Remove on the result change the relationships that Compañía reads.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of liquidacionescompaniasrecibos)("gestionseltefenModel.liquidacionescompañiasrecibos_liquidacionescompañias", "liquidacionescompaniasrecibos")
        End Get
        Set(ByVal value As EntityCollection(Of liquidacionescompaniasrecibos))
            ' As with the references, a Nothing collection is skipped. Only a supplied collection
            ' is attached through InitializeRelatedCollection.
            If Not value Is Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of liquidacionescompaniasrecibos)("gestionseltefenModel.liquidacionescompañiasrecibos_liquidacionescompañias", "liquidacionescompaniasrecibos", value)
            End If
        End Set
    End Property

End Class
