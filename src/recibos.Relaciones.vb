' Adds the Entity Framework navigation properties of the recibos entity. Every property delegates
' to the RelationshipManager that recibos gets through EntityObject, so no related object is
' stored in a field of this class. Single-valued ends come in pairs: one property reads and writes
' the related entity through EntityReference.Value, and a companion Reference property exposes the
' EntityReference itself. Many-valued ends return an EntityCollection. The setters of Reference
' and collection properties pass a non-Nothing object to InitializeRelatedReference or
' InitializeRelatedCollection, which lets a serializer rebuild the graph. One association,
' recibos_recibosasociados, links recibos to itself and yields both a collection and a single
' reference.
Imports System.ComponentModel
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization
Imports System.Xml.Serialization

Partial Public Class recibos
    Inherits EntityObject

#Region "Relaciones"

    ''' <summary>
    ''' Every navigation property here finds its relationship by the string
    ''' "gestionseltefenModel.&lt;association&gt;" plus a role name. Both must match the conceptual
    ''' model exactly, or the RelationshipManager call fails at run time rather than at compile
    ''' time. XmlIgnore and SoapIgnore stop the XML and SOAP serializers from walking the related
    ''' graph, which loops back to recibos. DataMember still exposes the property to data-contract
    ''' serialization.
    ''' </summary>
    <XmlIgnore()>
    <SoapIgnore()>
    <DataMember()>
    <EdmRelationshipNavigationProperty("gestionseltefenModel", "recibos_05_CausaDevolucionBanco", "enumeraciones")>
    Public Property enumeraciones4 As enumeraciones
        Get
            ' Value is the entity the reference currently holds. It is Nothing when no related row
            ' is set or the end has not been loaded, so callers must check it before
            ' dereferencing. The EntityReference itself comes from the inherited
            ' RelationshipManager, not from a field of this class.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of enumeraciones)("gestionseltefenModel.recibos_05_CausaDevolucionBanco", "enumeraciones").Value
        End Get
        Set(value As enumeraciones)
            ' Assigning through Value replaces the current link. Assigning Nothing removes it.
            ' When this receipt is attached to a context, the change is tracked and written on
            ' SaveChanges like any other relationship change.
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of enumeraciones)("gestionseltefenModel.recibos_05_CausaDevolucionBanco", "enumeraciones").Value = value
        End Set
    End Property

    ''' <summary>
    ''' Browsable(False) hides the companion EntityReference from designers and property grids.
    ''' enumeraciones4 stays the visible member for the same relationship.
    ''' </summary>
    <Browsable(False)>
    <DataMember()>
    Public Property enumeraciones4Reference As EntityReference(Of enumeraciones)
        Get
            ' Returning the EntityReference rather than its Value lets callers use Load, IsLoaded
            ' or EntityKey on this end without first materialising the related enumeraciones.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of enumeraciones)("gestionseltefenModel.recibos_05_CausaDevolucionBanco", "enumeraciones")
        End Get
        Set(value As EntityReference(Of enumeraciones))
            ' A Nothing value is ignored, so the reference the RelationshipManager already holds
            ' stays in place. A serializer that supplies no reference therefore cannot clear the
            ' link through this setter.
            If value IsNot Nothing Then
                ' InitializeRelatedReference attaches a reference built elsewhere, for example by
                ' a deserializer, to this entity under the given association and role. It rebuilds
                ' the graph and does not switch the related entity; switching goes through
                ' enumeraciones4.
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of enumeraciones)("gestionseltefenModel.recibos_05_CausaDevolucionBanco", "enumeraciones", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' enumeraciones5 targets the same type and the same role name as enumeraciones4, but through
    ''' recibos_07_situacion, so the two links are independent. If the same enumeraciones row is
    ''' assigned to both, two separate relationships are recorded, and changing one leaves the other
    ''' as it was.
    ''' </summary>
    <XmlIgnore()>
    <SoapIgnore()>
    <DataMember()>
    <EdmRelationshipNavigationProperty("gestionseltefenModel", "recibos_07_situacion", "enumeraciones")>
    Public Property enumeraciones5 As enumeraciones
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of enumeraciones)("gestionseltefenModel.recibos_07_situacion", "enumeraciones").Value
        End Get
        Set(value As enumeraciones)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of enumeraciones)("gestionseltefenModel.recibos_07_situacion", "enumeraciones").Value = value
        End Set
    End Property

    ''' <summary>
    ''' Same pairing as enumeraciones4Reference. The association string here must stay identical to
    ''' the one in enumeraciones5, or the two properties would address different related ends.
    ''' </summary>
    <Browsable(False)>
    <DataMember()>
    Public Property enumeraciones5Reference As EntityReference(Of enumeraciones)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of enumeraciones)("gestionseltefenModel.recibos_07_situacion", "enumeraciones")
        End Get
        Set(value As EntityReference(Of enumeraciones))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of enumeraciones)("gestionseltefenModel.recibos_07_situacion", "enumeraciones", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' This is a many-valued end, so the property returns the EntityCollection itself and has no
    ''' Value. Items are added or removed through the collection's own methods, and the
    ''' RelationshipManager keeps the opposite end pointing back at this receipt.
    ''' </summary>
    <XmlIgnore()>
    <SoapIgnore()>
    <DataMember()>
    <EdmRelationshipNavigationProperty("gestionseltefenModel", "expedientesrecibos_recibos", "expedientesrecibos")>
    Public Property expedientesrecibos As EntityCollection(Of expedientesrecibos)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of expedientesrecibos)("gestionseltefenModel.expedientesrecibos_recibos", "expedientesrecibos")
        End Get
        Set(value As EntityCollection(Of expedientesrecibos))
            If value IsNot Nothing Then
                ' The setter never replaces the collection's contents. It only hands a non-Nothing
                ' collection, such as one produced by deserialization, to
                ' InitializeRelatedCollection. Nothing leaves the existing collection untouched.
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of expedientesrecibos)("gestionseltefenModel.expedientesrecibos_recibos", "expedientesrecibos", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' Single reference to ficheroscompanias. The association name is the singular
    ''' recibos_ficheroscompania while the role is plural, and both strings must keep that exact
    ''' spelling to resolve.
    ''' </summary>
    <XmlIgnore()>
    <SoapIgnore()>
    <DataMember()>
    <EdmRelationshipNavigationProperty("gestionseltefenModel", "recibos_ficheroscompania", "ficheroscompanias")>
    Public Property ficheroscompanias As ficheroscompanias
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of ficheroscompanias)("gestionseltefenModel.recibos_ficheroscompania", "ficheroscompanias").Value
        End Get
        Set(value As ficheroscompanias)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of ficheroscompanias)("gestionseltefenModel.recibos_ficheroscompania", "ficheroscompanias").Value = value
        End Set
    End Property

    ''' <summary>
    ''' Same guard as the other Reference setters: only a non-Nothing EntityReference reaches
    ''' InitializeRelatedReference.
    ''' </summary>
    <Browsable(False)>
    <DataMember()>
    Public Property ficheroscompaniasReference As EntityReference(Of ficheroscompanias)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of ficheroscompanias)("gestionseltefenModel.recibos_ficheroscompania", "ficheroscompanias")
        End Get
        Set(value As EntityReference(Of ficheroscompanias))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of ficheroscompanias)("gestionseltefenModel.recibos_ficheroscompania", "ficheroscompanias", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' Collection end over gestionesrecibos_recibos. It follows the same get-and-initialize pattern
    ''' as expedientesrecibos, with no Value and no direct replacement.
    ''' </summary>
    <XmlIgnore()>
    <SoapIgnore()>
    <DataMember()>
    <EdmRelationshipNavigationProperty("gestionseltefenModel", "gestionesrecibos_recibos", "gestionesrecibos")>
    Public Property gestionesrecibos As EntityCollection(Of gestionesrecibos)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of gestionesrecibos)("gestionseltefenModel.gestionesrecibos_recibos", "gestionesrecibos")
        End Get
        Set(value As EntityCollection(Of gestionesrecibos))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of gestionesrecibos)("gestionseltefenModel.gestionesrecibos_recibos", "gestionesrecibos", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' Collection end for liquidacionesagenterecibos. The association, role and property all share
    ''' that spelling, so a rename in the model has to be applied to all three string uses here.
    ''' </summary>
    <XmlIgnore()>
    <SoapIgnore()>
    <DataMember()>
    <EdmRelationshipNavigationProperty("gestionseltefenModel", "liquidacionesagenterecibos_recibos", "liquidacionesagenterecibos")>
    Public Property liquidacionesagenterecibos As EntityCollection(Of liquidacionesagenterecibos)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of liquidacionesagenterecibos)("gestionseltefenModel.liquidacionesagenterecibos_recibos", "liquidacionesagenterecibos")
        End Get
        Set(value As EntityCollection(Of liquidacionesagenterecibos))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of liquidacionesagenterecibos)("gestionseltefenModel.liquidacionesagenterecibos_recibos", "liquidacionesagenterecibos", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' The association name keeps the ñ of liquidacionescompañiasrecibos_recibos, while the role
    ''' name and the property name use a plain n. The attribute and both string literals below must
    ''' keep these two spellings exactly as the model has them.
    ''' </summary>
    <XmlIgnore()>
    <SoapIgnore()>
    <DataMember()>
    <EdmRelationshipNavigationProperty("gestionseltefenModel", "liquidacionescompañiasrecibos_recibos", "liquidacionescompaniasrecibos")>
    Public Property liquidacionescompaniasrecibos As EntityCollection(Of liquidacionescompaniasrecibos)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of liquidacionescompaniasrecibos)("gestionseltefenModel.liquidacionescompañiasrecibos_recibos", "liquidacionescompaniasrecibos")
        End Get
        Set(value As EntityCollection(Of liquidacionescompaniasrecibos))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of liquidacionescompaniasrecibos)("gestionseltefenModel.liquidacionescompañiasrecibos_recibos", "liquidacionescompaniasrecibos", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' Collection end for pagostelematicos. As with the other collections, reading it returns the
    ''' live EntityCollection, so changes made through it affect this receipt's relationships
    ''' directly.
    ''' </summary>
    <XmlIgnore()>
    <SoapIgnore()>
    <DataMember()>
    <EdmRelationshipNavigationProperty("gestionseltefenModel", "pagostelematicos_recibos", "pagostelematicos")>
    Public Property pagostelematicos As EntityCollection(Of pagostelematicos)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of pagostelematicos)("gestionseltefenModel.pagostelematicos_recibos", "pagostelematicos")
        End Get
        Set(value As EntityCollection(Of pagostelematicos))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of pagostelematicos)("gestionseltefenModel.pagostelematicos_recibos", "pagostelematicos", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' polizassg is reached through recibos_polizas, whose name differs from both the role and the
    ''' property. The role string polizassg is what GetRelatedReference matches against the model.
    ''' </summary>
    <XmlIgnore()>
    <SoapIgnore()>
    <DataMember()>
    <EdmRelationshipNavigationProperty("gestionseltefenModel", "recibos_polizas", "polizassg")>
    Public Property polizassg As polizassg
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of polizassg)("gestionseltefenModel.recibos_polizas", "polizassg").Value
        End Get
        Set(value As polizassg)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of polizassg)("gestionseltefenModel.recibos_polizas", "polizassg").Value = value
        End Set
    End Property

    ''' <summary>
    ''' Exposes the policy end without loading it; for example, EntityKey on this reference
    ''' identifies the related policy even while Value is still Nothing.
    ''' </summary>
    <Browsable(False)>
    <DataMember()>
    Public Property polizassgReference As EntityReference(Of polizassg)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of polizassg)("gestionseltefenModel.recibos_polizas", "polizassg")
        End Get
        Set(value As EntityReference(Of polizassg))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of polizassg)("gestionseltefenModel.recibos_polizas", "polizassg", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' The user end uses the association recibos_idUsuario and the role usuarios. The property name
    ''' and the role coincide, but only the strings are used for the lookup.
    ''' </summary>
    <XmlIgnore()>
    <SoapIgnore()>
    <DataMember()>
    <EdmRelationshipNavigationProperty("gestionseltefenModel", "recibos_idUsuario", "usuarios")>
    Public Property usuarios As usuarios
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of usuarios)("gestionseltefenModel.recibos_idUsuario", "usuarios").Value
        End Get
        Set(value As usuarios)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of usuarios)("gestionseltefenModel.recibos_idUsuario", "usuarios").Value = value
        End Set
    End Property

    ''' <summary>
    ''' Companion reference for usuarios, hidden from designers, with the same Nothing guard on its
    ''' setter.
    ''' </summary>
    <Browsable(False)>
    <DataMember()>
    Public Property usuariosReference As EntityReference(Of usuarios)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of usuarios)("gestionseltefenModel.recibos_idUsuario", "usuarios")
        End Get
        Set(value As EntityReference(Of usuarios))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of usuarios)("gestionseltefenModel.recibos_idUsuario", "usuarios", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' recibos_recibosasociados links recibos to itself. This collection is the many end, under
    ''' role recibos1, and holds the receipts whose single end, recibos2, points to this one.
    ''' </summary>
    <XmlIgnore()>
    <SoapIgnore()>
    <DataMember()>
    <EdmRelationshipNavigationProperty("gestionseltefenModel", "recibos_recibosasociados", "recibos1")>
    Public Property recibos1 As EntityCollection(Of recibos)
        Get
            ' The role passed here is recibos1, which selects the collection side of the
            ' self-association; the single side below uses the role recibos.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of recibos)("gestionseltefenModel.recibos_recibosasociados", "recibos1")
        End Get
        Set(value As EntityCollection(Of recibos))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of recibos)("gestionseltefenModel.recibos_recibosasociados", "recibos1", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' This is the single end of the same self-association, under role recibos. For example,
    ''' setting A.recibos2 to B makes B the related receipt of A and puts A into B.recibos1, while
    ''' B.recibos2 is unchanged.
    ''' </summary>
    <XmlIgnore()>
    <SoapIgnore()>
    <DataMember()>
    <EdmRelationshipNavigationProperty("gestionseltefenModel", "recibos_recibosasociados", "recibos")>
    Public Property recibos2 As recibos
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of recibos)("gestionseltefenModel.recibos_recibosasociados", "recibos").Value
        End Get
        Set(value As recibos)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of recibos)("gestionseltefenModel.recibos_recibosasociados", "recibos").Value = value
        End Set
    End Property

    ''' <summary>
    ''' The role must stay recibos and not recibos1. The role picks which end of the
    ''' self-association is addressed, and GetRelatedReference fails for a role whose end is a
    ''' collection.
    ''' </summary>
    <Browsable(False)>
    <DataMember()>
    Public Property recibos2Reference As EntityReference(Of recibos)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of recibos)("gestionseltefenModel.recibos_recibosasociados", "recibos")
        End Get
        Set(value As EntityReference(Of recibos))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of recibos)("gestionseltefenModel.recibos_recibosasociados", "recibos", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' Single reference to remesas over recibos_remesas. Reading Value gives the related remesas or
    ''' Nothing, and assigning it moves this receipt to another one.
    ''' </summary>
    <XmlIgnore()>
    <SoapIgnore()>
    <DataMember()>
    <EdmRelationshipNavigationProperty("gestionseltefenModel", "recibos_remesas", "remesas")>
    Public Property remesas As remesas
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of remesas)("gestionseltefenModel.recibos_remesas", "remesas").Value
        End Get
        Set(value As remesas)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of remesas)("gestionseltefenModel.recibos_remesas", "remesas").Value = value
        End Set
    End Property

    ''' <summary>
    ''' Companion EntityReference for remesas, used to load or inspect the end without going through
    ''' Value.
    ''' </summary>
    <Browsable(False)>
    <DataMember()>
    Public Property remesasReference As EntityReference(Of remesas)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of remesas)("gestionseltefenModel.recibos_remesas", "remesas")
        End Get
        Set(value As EntityReference(Of remesas))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of remesas)("gestionseltefenModel.recibos_remesas", "remesas", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' Single reference to subagentes over recibos_subagentes, following the same Value get and set
    ''' pattern as the other single-valued ends.
    ''' </summary>
    <XmlIgnore()>
    <SoapIgnore()>
    <DataMember()>
    <EdmRelationshipNavigationProperty("gestionseltefenModel", "recibos_subagentes", "subagentes")>
    Public Property subagentes As subagentes
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of subagentes)("gestionseltefenModel.recibos_subagentes", "subagentes").Value
        End Get
        Set(value As subagentes)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of subagentes)("gestionseltefenModel.recibos_subagentes", "subagentes").Value = value
        End Set
    End Property

    ''' <summary>
    ''' Hidden companion for subagentes. Its setter skips Nothing so that an existing reference is
    ''' kept.
    ''' </summary>
    <Browsable(False)>
    <DataMember()>
    Public Property subagentesReference As EntityReference(Of subagentes)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of subagentes)("gestionseltefenModel.recibos_subagentes", "subagentes")
        End Get
        Set(value As EntityReference(Of subagentes))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of subagentes)("gestionseltefenModel.recibos_subagentes", "subagentes", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' Last collection end, over regularizacionespagosagentes_recibos. Like every collection here,
    ''' it is read through GetRelatedCollection and can only be initialized, never reassigned.
    ''' </summary>
    <XmlIgnore()>
    <SoapIgnore()>
    <DataMember()>
    <EdmRelationshipNavigationProperty("gestionseltefenModel", "regularizacionespagosagentes_recibos", "regularizacionespagosagentes")>
    Public Property regularizacionespagosagentes As EntityCollection(Of regularizacionespagosagentes)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of regularizacionespagosagentes)("gestionseltefenModel.regularizacionespagosagentes_recibos", "regularizacionespagosagentes")
        End Get
        Set(value As EntityCollection(Of regularizacionespagosagentes))
            If value IsNot Nothing Then
                ' A Nothing value is skipped, so this end keeps whatever collection the
                ' RelationshipManager already holds.
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of regularizacionespagosagentes)("gestionseltefenModel.regularizacionespagosagentes_recibos", "regularizacionespagosagentes", value)
            End If
        End Set
    End Property

#End Region


End Class
