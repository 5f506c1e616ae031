' Defines Entity Framework entity classes for incentivos, informescontables,
' liquidacionesagenterecibos and liquidacionescompaniasrecibos. Each class derives from
' EntityObject so an ObjectContext can track it. Each class pairs a shared Create factory, which
' fills the non-nullable columns, with scalar properties whose setters wrap the field write
' between ReportPropertyChanging and ReportPropertyChanged; that pair is how the change tracker
' learns of edits. Related rows are reached through navigation properties that delegate to the
' RelationshipManager by relationship name and role name, so those strings must match the
' conceptual model exactly. Option Strict Off permits implicit narrowing conversions and late
' binding throughout.
Option Strict Off

Imports System
Imports System.Data.Entity.Core.Objects
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Data.Entity.Core.EntityClient
Imports System.ComponentModel
Imports System.Xml.Serialization
Imports System.Runtime.Serialization

'''<summary>
''' No Metadata Documentation available.
''' </summary>
<EdmEntityTypeAttribute(NamespaceName:="gestionseltefenModel", Name:="incentivos")> _
<Serializable()> _
<DataContractAttribute(IsReference:=true)> _
Public Class incentivos
    Inherits EntityObject

    #Region "Factory Method"
    
    '''<summary>
    ''' Create a new incentivos object.
    ''' </summary>
    ''' <param name="idIncentivo">Initial value of the idIncentivo property.</param>
    ''' <param name="idAgente">Initial value of the idAgente property.</param>
    ''' <param name="idCompania">Initial value of the idCompania property.</param>
    ''' <param name="cantidadInicioCNB">Initial value of the cantidadInicioCNB property.</param>
    ''' <param name="cantidadFinalCNB">Initial value of the cantidadFinalCNB property.</param>
    ''' <param name="fechaInicioCNB">Initial value of the fechaInicioCNB property.</param>
    Public Shared Function Createincentivos(ByVal idIncentivo As Global.System.Int32, ByVal idAgente As Global.System.Int32, ByVal idCompania As Global.System.Int32, ByVal cantidadInicioCNB As Global.System.Double, ByVal cantidadFinalCNB As Global.System.Double, ByVal fechaInicioCNB As Global.System.DateTime) As incentivos
        ' Builds an instance that no context tracks yet and assigns only the columns mapped as
        ' non-nullable; fechaFinCNB and porcentaje stay Nothing until a caller sets them. A fresh
        ' object's key field is 0, so passing idIncentivo = 0 skips the key setter's body
        ' entirely. Passing 5 raises the changing and changed pair and then stores 5.
        Dim incentivos As New incentivos()
        incentivos.idIncentivo = idIncentivo
        incentivos.idAgente = idAgente
        incentivos.idCompania = idCompania
        incentivos.cantidadInicioCNB = cantidadInicioCNB
        incentivos.cantidadFinalCNB = cantidadFinalCNB
        incentivos.fechaInicioCNB = fechaInicioCNB
        Return incentivos
    End Function

    #End Region

    #Region "Scalar Properties"
    
    ''' <summary>
    ''' Entity key column. The setter compares first, so reassigning the current key raises no
    ''' notifications. On an entity already attached to a context, EF rejects ReportPropertyChanging
    ''' for a key member, so a real change to the key of a tracked incentivos throws rather than
    ''' re-keying the row.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=True, IsNullable:=False)> _
    <DataMember()> _
    Public Property idIncentivo() As Global.System.Int32
        Get
            Return Me._idIncentivo
        End Get
        Set(ByVal value As Global.System.Int32)
            If (Me._idIncentivo <> value) Then
                Me.ReportPropertyChanging("idIncentivo")
                ' For a non-nullable Int32, SetValidValue hands the value straight back; the
                ' property name is passed so any validation error can name the member.
                Me._idIncentivo = StructuralObject.SetValidValue(value, "idIncentivo")
                Me.ReportPropertyChanged("idIncentivo")
            End If
        End Set
    End Property
    Private _idIncentivo As Global.System.Int32
    
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)> _
    <DataMember()> _
    Public Property idAgente() As Global.System.Int32
        Get
            Return Me._idAgente
        End Get
        Set(ByVal value As Global.System.Int32)
            ' Unlike the key setter there is no equality guard, so every assignment, even of the
            ' value already held, raises both notifications to the change tracker.
            Me.ReportPropertyChanging("idAgente")
            Me._idAgente = StructuralObject.SetValidValue(value, "idAgente")
            Me.ReportPropertyChanged("idAgente")
        End Set
    End Property
    Private _idAgente As Global.System.Int32
    
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)> _
    <DataMember()> _
    Public Property idCompania() As Global.System.Int32
        Get
            Return Me._idCompania
        End Get
        Set(ByVal value As Global.System.Int32)
            ' idCompania is a plain Int32 column here; the companias navigation property below is
            ' reached through its own relationship manager call, and this setter does not touch
            ' it.
            Me.ReportPropertyChanging("idCompania")
            Me._idCompania = StructuralObject.SetValidValue(value, "idCompania")
            Me.ReportPropertyChanged("idCompania")
        End Set
    End Property
    Private _idCompania As Global.System.Int32
    
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)> _
    <DataMember()> _
    Public Property cantidadInicioCNB() As Global.System.Double
        Get
            Return Me._cantidadInicioCNB
        End Get
        Set(ByVal value As Global.System.Double)
            ' cantidadInicioCNB and cantidadFinalCNB are independent Doubles with no check between
            ' them in this class, so any ordering or range between the two is left to callers.
            Me.ReportPropertyChanging("cantidadInicioCNB")
            Me._cantidadInicioCNB = StructuralObject.SetValidValue(value, "cantidadInicioCNB")
            Me.ReportPropertyChanged("cantidadInicioCNB")
        End Set
    End Property
    Private _cantidadInicioCNB As Global.System.Double
    
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)> _
    <DataMember()> _
    Public Property cantidadFinalCNB() As Global.System.Double
        Get
            Return Me._cantidadFinalCNB
        End Get
        Set(ByVal value As Global.System.Double)
            Me.ReportPropertyChanging("cantidadFinalCNB")
            Me._cantidadFinalCNB = StructuralObject.SetValidValue(value, "cantidadFinalCNB")
            Me.ReportPropertyChanged("cantidadFinalCNB")
        End Set
    End Property
    Private _cantidadFinalCNB As Global.System.Double
    
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)> _
    <DataMember()> _
    Public Property fechaInicioCNB() As Global.System.DateTime
        Get
            Return Me._fechaInicioCNB
        End Get
        Set(ByVal value As Global.System.DateTime)
            ' The column is a non-nullable DateTime, so an instance built without the factory
            ' holds DateTime.MinValue until something assigns it.
            Me.ReportPropertyChanging("fechaInicioCNB")
            Me._fechaInicioCNB = StructuralObject.SetValidValue(value, "fechaInicioCNB")
            Me.ReportPropertyChanged("fechaInicioCNB")
        End Set
    End Property
    Private _fechaInicioCNB As Global.System.DateTime
    
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property fechaFinCNB() As Global.System.Nullable(Of Global.System.DateTime)
        Get
            Return Me._fechaFinCNB
        End Get
        Set(ByVal value As Global.System.Nullable(Of Global.System.DateTime))
            ' Mapped as nullable, so assigning Nothing stores an empty Nullable instead of
            ' failing; this is how fechaFinCNB differs from fechaInicioCNB.
            Me.ReportPropertyChanging("fechaFinCNB")
            Me._fechaFinCNB = StructuralObject.SetValidValue(value, "fechaFinCNB")
            Me.ReportPropertyChanged("fechaFinCNB")
        End Set
    End Property
    Private _fechaFinCNB As Global.System.Nullable(Of Global.System.DateTime)
    
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property porcentaje() As Global.System.Nullable(Of Global.System.Double)
        Get
            Return Me._porcentaje
        End Get
        Set(ByVal value As Global.System.Nullable(Of Global.System.Double))
            ' porcentaje is stored exactly as given, with no range check; Nothing is a legal value
            ' because the column is nullable.
            Me.ReportPropertyChanging("porcentaje")
            Me._porcentaje = StructuralObject.SetValidValue(value, "porcentaje")
            Me.ReportPropertyChanged("porcentaje")
        End Set
    End Property
    Private _porcentaje As Global.System.Nullable(Of Global.System.Double)

    #End Region

    #Region "Navigation Properties"
    
    ''' <summary>
    ''' Wraps agentesReference.Value: reading returns the agentes object on the other end of the
    ''' relationship, or Nothing when none is present, and assigning replaces that end. XmlIgnore
    ''' and SoapIgnore stop those serializers from following the link. DataMember, together with
    ''' IsReference on the class, lets DataContractSerializer write a shared object once and refer
    ''' back to it.
    ''' </summary>
    <XmlIgnore()> _
    <SoapIgnore()> _
    <DataMember()> _
    <EdmRelationshipNavigationPropertyAttribute("gestionseltefenModel", "incentivos_agentes", "agentes")> _
    Public Property agentes() As agentes
        Get
            Return Me.agentesReference.Value
        End Get
        Set(ByVal value As agentes)
            Me.agentesReference.Value = value
        End Set
    End Property
    
    ''' <summary>
    ''' Looks the reference up by the full relationship name
    ''' "gestionseltefenModel.incentivos_agentes" and the target role "agentes". Both strings must
    ''' match the model's association, or the relationship manager throws. Browsable false hides
    ''' this plumbing from designer property grids.
    ''' </summary>
    <BrowsableAttribute(false)> _
    <DataMember()> _
    Public Property agentesReference() As EntityReference(Of agentes)
        Get
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of agentes)("gestionseltefenModel.incentivos_agentes", "agentes")
        End Get
        Set(ByVal value As EntityReference(Of agentes))
            ' Assigning Nothing is ignored rather than clearing anything. A non-null reference
            ' goes to InitializeRelatedReference, which wires an existing EntityReference, such as
            ' one produced by deserialization, back onto this entity.
            If (Not value Is Nothing) Then
                CType(Me,IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of agentes)("gestionseltefenModel.incentivos_agentes", "agentes", value)
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Same pattern as agentes, over the "incentivos_companias" relationship; the value comes from
    ''' companiasReference.
    ''' </summary>
    <XmlIgnore()> _
    <SoapIgnore()> _
    <DataMember()> _
    <EdmRelationshipNavigationPropertyAttribute("gestionseltefenModel", "incentivos_companias", "companias")> _
    Public Property companias() As companias
        Get
            Return Me.companiasReference.Value
        End Get
        Set(ByVal value As companias)
            Me.companiasReference.Value = value
        End Set
    End Property
    
    <BrowsableAttribute(false)> _
    <DataMember()> _
    Public Property companiasReference() As EntityReference(Of companias)
        Get
            ' The relationship and role strings here must match the model's association; a
            ' mismatch surfaces only at run time when the getter is called.
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of companias)("gestionseltefenModel.incentivos_companias", "companias")
        End Get
        Set(ByVal value As EntityReference(Of companias))
            ' As with agentesReference, Nothing is ignored and only a non-null reference is
            ' initialized onto this entity.
            If (Not value Is Nothing) Then
                CType(Me,IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of companias)("gestionseltefenModel.incentivos_companias", "companias", value)
            End If
        End Set
    End Property

    #End Region

End Class

'''<summary>
''' No Metadata Documentation available.
''' </summary>
<EdmEntityTypeAttribute(NamespaceName:="gestionseltefenModel", Name:="informescontables")> _
<Serializable()> _
<DataContractAttribute(IsReference:=true)> _
Public Class informescontables
    Inherits EntityObject

    #Region "Factory Method"
    
    '''<summary>
    ''' Create a new informescontables object.
    ''' </summary>
    ''' <param name="idInforme">Initial value of the idInforme property.</param>
    ''' <param name="codigo">Initial value of the Codigo property.</param>
    Public Shared Function Createinformescontables(ByVal idInforme As Global.System.Int32, ByVal codigo As Global.System.String) As informescontables
        ' Codigo is the only non-key column this factory fills, because it is a non-nullable
        ' string in the model. Passing Nothing for codigo makes the Codigo setter throw a
        ' ConstraintException before any object is returned.
        Dim informescontables As New informescontables()
        informescontables.idInforme = idInforme
        informescontables.Codigo = codigo
        Return informescontables
    End Function

    #End Region

    #Region "Scalar Properties"
    
    ''' <summary>
    ''' Key column guarded by an equality check, as in incentivos: reassigning the same idInforme
    ''' raises nothing, and changing the key of a tracked entity is rejected by the context.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false)> _
    <DataMemberAttribute()> _
    Public Property idInforme As Global.System.Int32
        Get
            Return Me._idInforme
        End Get
        Set
            If (Me._idInforme <> value) Then
                Me.ReportPropertyChanging("idInforme")
                Me._idInforme = StructuralObject.SetValidValue(value, "idInforme")
                Me.ReportPropertyChanged("idInforme")
            End If
        End Set
    End Property
    Private _idInforme As Global.System.Int32
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)> _
    <DataMemberAttribute()> _
    Public Property Descripcion As Global.System.String
        Get
            Return Me._Descripcion
        End Get
        Set
            Me.ReportPropertyChanging("Descripcion")
            ' The true argument declares the column nullable, so SetValidValue accepts Nothing
            ' here. Compare Codigo, where false makes Nothing throw.
            Me._Descripcion = StructuralObject.SetValidValue(value, true, "Descripcion")
            Me.ReportPropertyChanged("Descripcion")
        End Set
    End Property
    Private _Descripcion As Global.System.String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)> _
    <DataMemberAttribute()> _
    Public Property idFichero As Global.System.Nullable(Of Global.System.Int32)
        Get
            Return Me._idFichero
        End Get
        Set
            Me.ReportPropertyChanging("idFichero")
            ' idFichero and the ficheros navigation property are separate members; this setter
            ' changes only the scalar field and does not touch ficherosReference.
            Me._idFichero = StructuralObject.SetValidValue(value, "idFichero")
            Me.ReportPropertyChanged("idFichero")
        End Set
    End Property
    Private _idFichero As Global.System.Nullable(Of Global.System.Int32)
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false)> _
    <DataMemberAttribute()> _
    Public Property Codigo As Global.System.String
        Get
            Return Me._Codigo
        End Get
        Set
            Me.ReportPropertyChanging("Codigo")
            ' The false argument makes SetValidValue throw a ConstraintException when value is
            ' Nothing. ReportPropertyChanging has already run by then, so the failed assignment
            ' leaves _Codigo unchanged but has still announced a pending change.
            Me._Codigo = StructuralObject.SetValidValue(value, false, "Codigo")
            Me.ReportPropertyChanged("Codigo")
        End Set
    End Property
    Private _Codigo As Global.System.String

    #End Region

    #Region "Collection"
    
    ''' <summary>
    ''' Returns the EntityCollection of celdasinformescontables linked to this report through the
    ''' named relationship. Add and remove on that collection rather than replacing it, because the
    ''' setter only initializes a non-null collection onto this entity and silently ignores Nothing.
    ''' </summary>
    <XmlIgnore()> _
    <SoapIgnore()> _
    <DataMemberAttribute()> _
    <EdmRelationshipNavigationPropertyAttribute("gestionseltefenModel", "celdasinformescontables_informescontables", "celdasinformescontables")> _
    Public Property celdasinformescontables() As EntityCollection(Of celdasinformescontables)
        Get
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of celdasinformescontables)("gestionseltefenModel.celdasinformescontables_informescontables", "celdasinformescontables")
        End Get
        Set
            If Not (value Is Nothing) Then
                CType(Me,IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of celdasinformescontables)("gestionseltefenModel.celdasinformescontables_informescontables", "celdasinformescontables", value)
            End If
        End Set
    End Property

    #End Region

    #Region "Navigation Property"

    ''' <summary>
    ''' Wraps ficherosReference.Value in the same way as the other single-valued navigation
    ''' properties; XmlIgnore and SoapIgnore keep the related ficheros out of XML and SOAP output.
    ''' </summary>
    <XmlIgnore()>
    <SoapIgnore()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("gestionseltefenModel", "informescontables_ficheros", "ficheros")> _
    Public Property ficheros As ficheros
        Get
            Return Me.ficherosReference.Value
        End Get
        Set
            Me.ficherosReference.Value = value
        End Set
    End Property

    <BrowsableAttribute(false)> _
    <DataMember()> _
    Public Property ficherosReference As EntityReference(Of ficheros)
        Get
            ' Relationship "gestionseltefenModel.informescontables_ficheros" with role "ficheros";
            ' both must match the model's association names.
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of ficheros)("gestionseltefenModel.informescontables_ficheros", "ficheros")
        End Get
        Set
            ' Nothing is ignored; only a non-null reference is passed on for initialization.
            If (Not (value) Is Nothing) Then
                CType(Me,IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of ficheros)("gestionseltefenModel.informescontables_ficheros", "ficheros", value)
            End If
        End Set
    End Property

    #End Region

End Class

'''<summary>
''' No Metadata Documentation available.
''' </summary>
<EdmEntityTypeAttribute(NamespaceName:="gestionseltefenModel", Name:="liquidacionesagenterecibos")> _
<Serializable()> _
<DataContractAttribute(IsReference:=true)> _
Public Class liquidacionesagenterecibos
    Inherits EntityObject

    #Region "Factory Method"
    
    '''<summary>
    ''' Create a new liquidacionesagenterecibos object.
    ''' </summary>
    ''' <param name="idliquidacionesagenterecibo">Initial value of the idliquidacionesagenterecibo property.</param>
    ''' <param name="idLiquidacionesAgente">Initial value of the idLiquidacionesAgente property.</param>
    ''' <param name="idRecibo">Initial value of the idRecibo property.</param>
    Public Shared Function Createliquidacionesagenterecibos(ByVal idliquidacionesagenterecibo As Global.System.Int32, ByVal idLiquidacionesAgente As Global.System.Int32, ByVal idRecibo As Global.System.Int32) As liquidacionesagenterecibos
        ' Fills the key and both non-nullable foreign-key columns. Importe and idRegularizacion
        ' stay Nothing until set.
        Dim liquidacionesagenterecibos As New liquidacionesagenterecibos()
        liquidacionesagenterecibos.idliquidacionesagenterecibo = idliquidacionesagenterecibo
        liquidacionesagenterecibos.idLiquidacionesAgente = idLiquidacionesAgente
        liquidacionesagenterecibos.idRecibo = idRecibo
        Return liquidacionesagenterecibos
    End Function

    #End Region

    #Region "Scalar Properties"
    
    ''' <summary>
    ''' Key column with the usual equality guard; a new instance starts at 0, so creating one with
    ''' key 0 raises no notifications.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false)> _
    <DataMemberAttribute()> _
    Public Property idliquidacionesagenterecibo As Global.System.Int32
        Get
            Return Me._idliquidacionesagenterecibo
        End Get
        Set
            If (Me._idliquidacionesagenterecibo <> value) Then
                Me.ReportPropertyChanging("idliquidacionesagenterecibo")
                Me._idliquidacionesagenterecibo = StructuralObject.SetValidValue(value, "idliquidacionesagenterecibo")
                Me.ReportPropertyChanged("idliquidacionesagenterecibo")
            End If
        End Set
    End Property
    Private _idliquidacionesagenterecibo As Global.System.Int32
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false)> _
    <DataMemberAttribute()> _
    Public Property idLiquidacionesAgente As Global.System.Int32
        Get
            Return Me._idLiquidacionesAgente
        End Get
        Set
            ' No equality guard, so each assignment notifies the tracker even when the value is
            ' unchanged.
            Me.ReportPropertyChanging("idLiquidacionesAgente")
            Me._idLiquidacionesAgente = StructuralObject.SetValidValue(value, "idLiquidacionesAgente")
            Me.ReportPropertyChanged("idLiquidacionesAgente")
        End Set
    End Property
    Private _idLiquidacionesAgente As Global.System.Int32
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false)> _
    <DataMemberAttribute()> _
    Public Property idRecibo As Global.System.Int32
        Get
            Return Me._idRecibo
        End Get
        Set
            Me.ReportPropertyChanging("idRecibo")
            Me._idRecibo = StructuralObject.SetValidValue(value, "idRecibo")
            Me.ReportPropertyChanged("idRecibo")
        End Set
    End Property
    Private _idRecibo As Global.System.Int32
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)> _
    <DataMemberAttribute()> _
    Public Property Importe As Global.System.Nullable(Of Global.System.Double)
        Get
            Return Me._Importe
        End Get
        Set
            Me.ReportPropertyChanging("Importe")
            ' Importe is nullable, so Nothing is accepted and distinguishes "no amount" from 0.0.
            Me._Importe = StructuralObject.SetValidValue(value, "Importe")
            Me.ReportPropertyChanged("Importe")
        End Set
    End Property
    Private _Importe As Global.System.Nullable(Of Global.System.Double)
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)> _
    <DataMemberAttribute()> _
    Public Property idRegularizacion As Global.System.Nullable(Of Global.System.Int32)
        Get
            Return Me._idRegularizacion
        End Get
        Set
            Me.ReportPropertyChanging("idRegularizacion")
            ' idRegularizacion is a nullable scalar held independently of the
            ' regularizacionespagosagentes navigation members below; this setter writes only the
            ' field.
            Me._idRegularizacion = StructuralObject.SetValidValue(value, "idRegularizacion")
            Me.ReportPropertyChanged("idRegularizacion")
        End Set
    End Property
    Private _idRegularizacion As Global.System.Nullable(Of Global.System.Int32)

    #End Region

    #Region "Navigation Properties"
    
    ''' <summary>
    ''' Single-valued navigation to the owning liquidacionesagentes, read and written through
    ''' liquidacionesagentesReference.Value.
    ''' </summary>
    <XmlIgnore()> _
    <SoapIgnore()> _
    <DataMemberAttribute()> _
    <EdmRelationshipNavigationPropertyAttribute("gestionseltefenModel", "liquidacionesagenterecibos_liquidacionesagente", "liquidacionesagentes")> _
    Public Property liquidacionesagentes As liquidacionesagentes
        Get
            Return Me.liquidacionesagentesReference.Value
        End Get
        Set
            Me.liquidacionesagentesReference.Value = value
        End Set
    End Property
    
    <BrowsableAttribute(false)> _
    <DataMemberAttribute()> _
    Public Property liquidacionesagentesReference As EntityReference(Of liquidacionesagentes)
        Get
            ' The relationship name "liquidacionesagenterecibos_liquidacionesagente" ends in a
            ' singular form, while the role "liquidacionesagentes" is plural. Both must be kept
            ' exactly as the model spells them.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of liquidacionesagentes)("gestionseltefenModel.liquidacionesagenterecibos_liquidacionesagente", "liquidacionesagentes")
        End Get
        Set
            ' A Nothing assignment is dropped; only a non-null reference is initialized.
            If (Not value Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of liquidacionesagentes)("gestionseltefenModel.liquidacionesagenterecibos_liquidacionesagente", "liquidacionesagentes", value)
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Navigation to the related recibos through its own relationship. It is distinct from the
    ''' recibos link on liquidacionescompaniasrecibos, so setting one does not affect the other.
    ''' </summary>
    <XmlIgnore()> _
    <SoapIgnore()> _
    <DataMemberAttribute()> _
    <EdmRelationshipNavigationPropertyAttribute("gestionseltefenModel", "liquidacionesagenterecibos_recibos", "recibos")> _
    Public Property recibos As recibos
        Get
            Return Me.recibosReference.Value
        End Get
        Set
            Me.recibosReference.Value = value
        End Set
    End Property
    
    <BrowsableAttribute(false)> _
    <DataMemberAttribute()> _
    Public Property recibosReference As EntityReference(Of recibos)
        Get
            ' Looks up the "liquidacionesagenterecibos_recibos" relationship by name and role. The
            ' same strings appear in the setter below and must stay in step with it.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of recibos)("gestionseltefenModel.liquidacionesagenterecibos_recibos", "recibos")
        End Get
        Set
            If (Not value Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of recibos)("gestionseltefenModel.liquidacionesagenterecibos_recibos", "recibos", value)
            End If
        End Set
    End Property
    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <XmlIgnore()>
    <SoapIgnore()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("gestionseltefenModel", "liquidacionesagentesrecibos_regularizacionespagoagentes", "regularizacionespagosagentes")>
    Public Property regularizacionespagosagentes As regularizacionespagosagentes
        Get
            ' This single-valued navigation and the collection regularizacionespagosagentes1 both
            ' reach regularizacionespagosagentes but through different relationships. Changing one
            ' therefore leaves the other as it was.
            Return Me.regularizacionespagosagentesReference.Value
        End Get
        Set
            Me.regularizacionespagosagentesReference.Value = value
        End Set
    End Property

    <BrowsableAttribute(False)>
    <DataMemberAttribute()>
    Public Property regularizacionespagosagentesReference As EntityReference(Of regularizacionespagosagentes)
        Get
            ' Relationship "liquidacionesagentesrecibos_regularizacionespagoagentes" with role
            ' "regularizacionespagosagentes"; the relationship name omits an s that the role name
            ' has, and both must be copied exactly.
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of regularizacionespagosagentes)("gestionseltefenModel.liquidacionesagentesrecibos_regularizacionespagoagentes", "regularizacionespagosagentes")
        End Get
        Set
            ' Nothing is ignored; a non-null reference is initialized onto this entity.
            If (Not value Is Nothing) Then
                CType(Me,IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of regularizacionespagosagentes)("gestionseltefenModel.liquidacionesagentesrecibos_regularizacionespagoagentes", "regularizacionespagosagentes", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <XmlIgnore()>
    <SoapIgnore()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("gestionseltefenModel", "regularizacionespagosagentesrecibos_liquidacionesagentesrecibos", "regularizacionespagosagentes")> _
    Public Property regularizacionespagosagentes1 As EntityCollection(Of regularizacionespagosagentes)
        Get
            ' Returns the live collection for the
            ' "regularizacionespagosagentesrecibos_liquidacionesagentesrecibos" relationship. The
            ' role name matches the one used by the single reference above, but the relationship
            ' name differs, so the two ends are tracked separately.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of regularizacionespagosagentes)("gestionseltefenModel.regularizacionespagosagentesrecibos_liquidacionesagentesrecibos", "regularizacionespagosagentes")
        End Get
        Set
            ' Only a non-null collection is initialized; assigning Nothing leaves the existing
            ' collection in place.
            If (Not value Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of regularizacionespagosagentes)("gestionseltefenModel.regularizacionespagosagentesrecibos_liquidacionesagentesrecibos", "regularizacionespagosagentes", value)
            End If
        End Set
    End Property


    #End Region

End Class

'''<summary>
''' No Metadata Documentation available.
''' </summary>
<EdmEntityTypeAttribute(NamespaceName:="gestionseltefenModel", Name:="liquidacionescompaniasrecibos")> _
<Serializable()> _
<DataContractAttribute(IsReference:=true)> _
Public Class liquidacionescompaniasrecibos
    Inherits EntityObject

    #Region "Factory Method"
    
    '''<summary>
    ''' Create a new liquidacionescompaniasrecibos object.
    ''' </summary>
    ''' <param name="idLiquidacionesCiaRecibo">Initial value of the idLiquidacionesCiaRecibo property.</param>
    ''' <param name="idLiquidacionCia">Initial value of the idLiquidacionCia property.</param>
    ''' <param name="idRecibo">Initial value of the idRecibo property.</param>
    Public Shared Function Createliquidacionescompaniasrecibos(ByVal idLiquidacionesCiaRecibo As Global.System.Int32, ByVal idLiquidacionCia As Global.System.Int32, ByVal idRecibo As Global.System.Int32) As liquidacionescompaniasrecibos
        ' Sets the key and the two non-nullable foreign-key columns; Importe stays Nothing.
        Dim liquidacionescompaniasrecibos As New liquidacionescompaniasrecibos()
        liquidacionescompaniasrecibos.idLiquidacionesCiaRecibo = idLiquidacionesCiaRecibo
        liquidacionescompaniasrecibos.idLiquidacionCia = idLiquidacionCia
        liquidacionescompaniasrecibos.idRecibo = idRecibo
        Return liquidacionescompaniasrecibos
    End Function

    #End Region

    #Region "Scalar Properties"
    
    ''' <summary>
    ''' Key column with an equality guard, so reassigning the same value raises nothing, while
    ''' changing a tracked entity's key is refused by the context.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false)> _
    <DataMemberAttribute()> _
    Public Property idLiquidacionesCiaRecibo As Global.System.Int32
        Get
            Return Me._idLiquidacionesCiaRecibo
        End Get
        Set
            If (Me._idLiquidacionesCiaRecibo <> value) Then
                Me.ReportPropertyChanging("idLiquidacionesCiaRecibo")
                Me._idLiquidacionesCiaRecibo = StructuralObject.SetValidValue(value, "idLiquidacionesCiaRecibo")
                Me.ReportPropertyChanged("idLiquidacionesCiaRecibo")
            End If
        End Set
    End Property
    Private _idLiquidacionesCiaRecibo As Global.System.Int32
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false)> _
    <DataMemberAttribute()> _
    Public Property idLiquidacionCia As Global.System.Int32
        Get
            Return Me._idLiquidacionCia
        End Get
        Set
            ' Every assignment raises both notifications, including one that writes the value
            ' already held.
            Me.ReportPropertyChanging("idLiquidacionCia")
            Me._idLiquidacionCia = StructuralObject.SetValidValue(value, "idLiquidacionCia")
            Me.ReportPropertyChanged("idLiquidacionCia")
        End Set
    End Property
    Private _idLiquidacionCia As Global.System.Int32
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false)> _
    <DataMemberAttribute()> _
    Public Property idRecibo As Global.System.Int32
        Get
            Return Me._idRecibo
        End Get
        Set
            ' idRecibo is the scalar side of the recibos link; this setter writes only the field
            ' and does not touch recibosReference.
            Me.ReportPropertyChanging("idRecibo")
            Me._idRecibo = StructuralObject.SetValidValue(value, "idRecibo")
            Me.ReportPropertyChanged("idRecibo")
        End Set
    End Property
    Private _idRecibo As Global.System.Int32
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)> _
    <DataMemberAttribute()> _
    Public Property Importe As Global.System.Nullable(Of Global.System.Double)
        Get
            Return Me._Importe
        End Get
        Set
            ' Nullable amount: Nothing is stored as an empty Nullable instead of being rejected.
            Me.ReportPropertyChanging("Importe")
            Me._Importe = StructuralObject.SetValidValue(value, "Importe")
            Me.ReportPropertyChanged("Importe")
        End Set
    End Property
    Private _Importe As Global.System.Nullable(Of Global.System.Double)

    #End Region

    #Region "Navigation Properties"
    
    ''' <summary>
    ''' Single-valued navigation to the owning liquidacionescompanias through
    ''' liquidacionescompaniasReference.Value; XmlIgnore and SoapIgnore keep it out of XML and SOAP
    ''' output.
    ''' </summary>
    <XmlIgnore()> _
    <SoapIgnore()> _
    <DataMemberAttribute()> _
    <EdmRelationshipNavigationPropertyAttribute("gestionseltefenModel", "liquidacionescompañiasrecibos_liquidacionescompañias", "liquidacionescompanias")> _
    Public Property liquidacionescompanias As liquidacionescompanias
        Get
            Return Me.liquidacionescompaniasReference.Value
        End Get
        Set
            Me.liquidacionescompaniasReference.Value = value
        End Set
    End Property
    
    <BrowsableAttribute(false)> _
    <DataMemberAttribute()> _
    Public Property liquidacionescompaniasReference As EntityReference(Of liquidacionescompanias)
        Get
            ' The relationship name is spelled with ñ, while the role and type names use n. The
            ' string must keep the ñ to match the model, or the lookup fails at run time.
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of liquidacionescompanias)("gestionseltefenModel.liquidacionescompañiasrecibos_liquidacionescompañias", "liquidacionescompanias")
        End Get
        Set
            ' Nothing is ignored; a non-null reference is initialized for this relationship end.
            If (Not value Is Nothing) Then
                CType(Me,IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of liquidacionescompanias)("gestionseltefenModel.liquidacionescompañiasrecibos_liquidacionescompañias", "liquidacionescompanias", value)
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Navigation to recibos through the company-side relationship, which is separate from the
    ''' agent-side one on liquidacionesagenterecibos.
    ''' </summary>
    <XmlIgnore()> _
    <SoapIgnore()> _
    <DataMemberAttribute()> _
    <EdmRelationshipNavigationPropertyAttribute("gestionseltefenModel", "liquidacionescompañiasrecibos_recibos", "recibos")> _
    Public Property recibos As recibos
        Get
            Return Me.recibosReference.Value
        End Get
        Set
            Me.recibosReference.Value = value
        End Set
    End Property
    
    <BrowsableAttribute(false)> _
    <DataMemberAttribute()> _
    Public Property recibosReference As EntityReference(Of recibos)
        Get
            ' Relationship "liquidacionescompañiasrecibos_recibos", also spelled with ñ, plus role
            ' "recibos". The getter and setter must use identical strings.
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of recibos)("gestionseltefenModel.liquidacionescompañiasrecibos_recibos", "recibos")
        End Get
        Set
            ' As elsewhere, a Nothing assignment is dropped and only a non-null reference is
            ' passed to InitializeRelatedReference.
            If (Not value Is Nothing) Then
                CType(Me,IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of recibos)("gestionseltefenModel.liquidacionescompañiasrecibos_recibos", "recibos", value)
            End If
        End Set
    End Property

    #End Region

End Class
