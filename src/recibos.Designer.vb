Imports System.ComponentModel
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization
Imports System.Xml.Serialization

Partial Public Class recibos
    Inherits EntityObject

    #Region "Primitive Properties"

    ''' <summary>
    ''' EntityKeyProperty False means this property is not part of the entity key. IsNullable
    ''' True has to agree with the Nullable(Of Double) type and with the conceptual model;
    ''' change all three together.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property Impuesto As Nullable(Of Double)
        Get
            Return _Impuesto
        End Get
        Set(value As Nullable(Of Double))
            ' ReportPropertyChanging must run before the field changes, because it lets the
            ' state manager capture the original value and raises PropertyChanging. On an
            ' attached entity, calling ReportPropertyChanged without a preceding
            ' ReportPropertyChanging for the same name throws InvalidOperationException. Keep
            ' both calls, in this order, in every setter. The name string must spell the
            ' property exactly as the model does.
            ReportPropertyChanging("Impuesto")
            ' For a Nullable(Of Double), this SetValidValue overload returns the value
            ' unchanged, Nothing included. The call keeps every scalar setter on the same
            ' pattern.
            _Impuesto = StructuralObject.SetValidValue(value, "Impuesto")
            ' ReportPropertyChanged tells the state manager the property was modified and
            ' raises PropertyChanged, which data-bound controls listen for.
            ReportPropertyChanged("Impuesto")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property RecargoExterno As Nullable(Of Double)
        Get
            Return _RecargoExterno
        End Get
        Set(value As Nullable(Of Double))
            ReportPropertyChanging("RecargoExterno")
            _RecargoExterno = StructuralObject.SetValidValue(value, "RecargoExterno")
            ReportPropertyChanged("RecargoExterno")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property TotalRecibo As Nullable(Of Double)
        Get
            Return _TotalRecibo
        End Get
        Set(value As Nullable(Of Double))
            ReportPropertyChanging("TotalRecibo")
            _TotalRecibo = StructuralObject.SetValidValue(value, "TotalRecibo")
            ReportPropertyChanged("TotalRecibo")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property ComisionReciboPrimaNeta As Nullable(Of Double)
        Get
            Return _ComisionReciboPrimaNeta
        End Get
        Set(value As Nullable(Of Double))
            ReportPropertyChanging("ComisionReciboPrimaNeta")
            _ComisionReciboPrimaNeta = StructuralObject.SetValidValue(value, "ComisionReciboPrimaNeta")
            ReportPropertyChanged("ComisionReciboPrimaNeta")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property PorcentajeReciboPrimaNeta As Nullable(Of Double)
        Get
            Return _PorcentajeReciboPrimaNeta
        End Get
        Set(value As Nullable(Of Double))
            ReportPropertyChanging("PorcentajeReciboPrimaNeta")
            _PorcentajeReciboPrimaNeta = StructuralObject.SetValidValue(value, "PorcentajeReciboPrimaNeta")
            ReportPropertyChanged("PorcentajeReciboPrimaNeta")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property TotalComision As Nullable(Of Double)
        Get
            Return _TotalComision
        End Get
        Set(value As Nullable(Of Double))
            ReportPropertyChanging("TotalComision")
            _TotalComision = StructuralObject.SetValidValue(value, "TotalComision")
            ReportPropertyChanged("TotalComision")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property PorcentajeComisionAgente As Nullable(Of Double)
        Get
            Return _PorcentajeComisionAgente
        End Get
        Set(value As Nullable(Of Double))
            ReportPropertyChanging("PorcentajeComisionAgente")
            _PorcentajeComisionAgente = StructuralObject.SetValidValue(value, "PorcentajeComisionAgente")
            ReportPropertyChanged("PorcentajeComisionAgente")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property ComisionAgente As Nullable(Of Double)
        Get
            Return _ComisionAgente
        End Get
        Set(value As Nullable(Of Double))
            ReportPropertyChanging("ComisionAgente")
            _ComisionAgente = StructuralObject.SetValidValue(value, "ComisionAgente")
            ReportPropertyChanged("ComisionAgente")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property ComisionSeltefenPrimaNeta As Nullable(Of Double)
        Get
            Return _ComisionSeltefenPrimaNeta
        End Get
        Set(value As Nullable(Of Double))
            ReportPropertyChanging("ComisionSeltefenPrimaNeta")
            _ComisionSeltefenPrimaNeta = StructuralObject.SetValidValue(value, "ComisionSeltefenPrimaNeta")
            ReportPropertyChanged("ComisionSeltefenPrimaNeta")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property SeltefenRecargoExterno As Nullable(Of Double)
        Get
            Return _SeltefenRecargoExterno
        End Get
        Set(value As Nullable(Of Double))
            ReportPropertyChanging("SeltefenRecargoExterno")
            _SeltefenRecargoExterno = StructuralObject.SetValidValue(value, "SeltefenRecargoExterno")
            ReportPropertyChanged("SeltefenRecargoExterno")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property SeltefenComisionConsorcio As Nullable(Of Double)
        Get
            Return _SeltefenComisionConsorcio
        End Get
        Set(value As Nullable(Of Double))
            ReportPropertyChanging("SeltefenComisionConsorcio")
            _SeltefenComisionConsorcio = StructuralObject.SetValidValue(value, "SeltefenComisionConsorcio")
            ReportPropertyChanged("SeltefenComisionConsorcio")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property SeltefenComisionTotal As Nullable(Of Double)
        Get
            Return _SeltefenComisionTotal
        End Get
        Set(value As Nullable(Of Double))
            ReportPropertyChanging("SeltefenComisionTotal")
            _SeltefenComisionTotal = StructuralObject.SetValidValue(value, "SeltefenComisionTotal")
            ReportPropertyChanged("SeltefenComisionTotal")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property IBAN As String
        Get
            Return _IBAN
        End Get
        Set(value As String)
            ReportPropertyChanging("IBAN")
            ' The True argument allows Nothing; with False, the same call would throw a
            ' ConstraintException on Nothing. No length or format check happens in this
            ' setter, so the IBAN is stored exactly as given.
            _IBAN = StructuralObject.SetValidValue(value, True, "IBAN")
            ReportPropertyChanged("IBAN")
        End Set
    End Property

    ''' <summary>
    ''' IsNullable False matches the non-nullable Integer type. Making the property nullable
    ''' means changing the attribute and the model as well.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMember()>
    Public Property idPoliza As Integer
        Get
            Return _idPoliza
        End Get
        Set(value As Integer)
            ReportPropertyChanging("idPoliza")
            ' For an Integer, SetValidValue returns the value unchanged, so 0 and negative
            ' numbers pass without complaint.
            _idPoliza = StructuralObject.SetValidValue(value, "idPoliza")
            ReportPropertyChanged("idPoliza")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property BaseComisionAgente As Nullable(Of Double)
        Get
            Return _BaseComisionAgente
        End Get
        Set(value As Nullable(Of Double))
            ReportPropertyChanging("BaseComisionAgente")
            _BaseComisionAgente = StructuralObject.SetValidValue(value, "BaseComisionAgente")
            ReportPropertyChanged("BaseComisionAgente")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property PorcentajeBaseComisionAgente As Nullable(Of Double)
        Get
            Return _PorcentajeBaseComisionAgente
        End Get
        Set(value As Nullable(Of Double))
            ReportPropertyChanging("PorcentajeBaseComisionAgente")
            _PorcentajeBaseComisionAgente = StructuralObject.SetValidValue(value, "PorcentajeBaseComisionAgente")
            ReportPropertyChanged("PorcentajeBaseComisionAgente")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property PorcentajeComisionPrevista As Nullable(Of Double)
        Get
            Return _PorcentajeComisionPrevista
        End Get
        Set(value As Nullable(Of Double))
            ReportPropertyChanging("PorcentajeComisionPrevista")
            _PorcentajeComisionPrevista = StructuralObject.SetValidValue(value, "PorcentajeComisionPrevista")
            ReportPropertyChanged("PorcentajeComisionPrevista")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property ComisionPrevista As Nullable(Of Double)
        Get
            Return _ComisionPrevista
        End Get
        Set(value As Nullable(Of Double))
            ReportPropertyChanging("ComisionPrevista")
            _ComisionPrevista = StructuralObject.SetValidValue(value, "ComisionPrevista")
            ReportPropertyChanged("ComisionPrevista")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property idSituacion As Nullable(Of Integer)
        Get
            Return _idSituacion
        End Get
        Set(value As Nullable(Of Integer))
            ReportPropertyChanging("idSituacion")
            _idSituacion = StructuralObject.SetValidValue(value, "idSituacion")
            ReportPropertyChanged("idSituacion")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property FechaRecepcionCia As Nullable(Of Date)
        Get
            Return _FechaRecepcionCia
        End Get
        Set(value As Nullable(Of Date))
            ' The setter does no time zone or Kind conversion, so a Date is stored with
            ' whatever Kind it arrives with.
            ReportPropertyChanging("FechaRecepcionCia")
            _FechaRecepcionCia = StructuralObject.SetValidValue(value, "FechaRecepcionCia")
            ReportPropertyChanged("FechaRecepcionCia")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property CodigoRecibo As String
        Get
            Return _CodigoRecibo
        End Get
        Set(value As String)
            ReportPropertyChanging("CodigoRecibo")
            ' Nothing is accepted here too, and no check for duplicate codes happens in this
            ' setter.
            _CodigoRecibo = StructuralObject.SetValidValue(value, True, "CodigoRecibo")
            ReportPropertyChanged("CodigoRecibo")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property idUsuario As Nullable(Of Integer)
        Get
            Return _idUsuario
        End Get
        Set(value As Nullable(Of Integer))
            ReportPropertyChanging("idUsuario")
            _idUsuario = StructuralObject.SetValidValue(value, "idUsuario")
            ReportPropertyChanged("idUsuario")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property OrigenRecibo As Nullable(Of Integer)
        Get
            Return _OrigenRecibo
        End Get
        Set(value As Nullable(Of Integer))
            ReportPropertyChanging("OrigenRecibo")
            _OrigenRecibo = StructuralObject.SetValidValue(value, "OrigenRecibo")
            ReportPropertyChanged("OrigenRecibo")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property idFicheroCompania As Nullable(Of Integer)
        Get
            Return _idFicheroCompania
        End Get
        Set(value As Nullable(Of Integer))
            ReportPropertyChanging("idFicheroCompania")
            _idFicheroCompania = StructuralObject.SetValidValue(value, "idFicheroCompania")
            ReportPropertyChanged("idFicheroCompania")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property ComisionPrevistaSeltefen As Nullable(Of Double)
        Get
            Return _ComisionPrevistaSeltefen
        End Get
        Set(value As Nullable(Of Double))
            ReportPropertyChanging("ComisionPrevistaSeltefen")
            _ComisionPrevistaSeltefen = StructuralObject.SetValidValue(value, "ComisionPrevistaSeltefen")
            ReportPropertyChanged("ComisionPrevistaSeltefen")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property Sobrecomision As Nullable(Of Double)
        Get
            Return _Sobrecomision
        End Get
        Set(value As Nullable(Of Double))
            ReportPropertyChanging("Sobrecomision")
            _Sobrecomision = StructuralObject.SetValidValue(value, "Sobrecomision")
            ReportPropertyChanged("Sobrecomision")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property Libre1 As Nullable(Of Double)
        Get
            Return _Libre1
        End Get
        Set(value As Nullable(Of Double))
            ReportPropertyChanging("Libre1")
            _Libre1 = StructuralObject.SetValidValue(value, "Libre1")
            ReportPropertyChanged("Libre1")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property idAsientoFacturacion As Nullable(Of Integer)
        Get
            Return _idAsientoFacturacion
        End Get
        Set(value As Nullable(Of Integer))
            ReportPropertyChanging("idAsientoFacturacion")
            ' This integer and the asientos1 navigation property are separate members. Nothing
            ' in this class keeps them in step, so after changing one, check the other.
            _idAsientoFacturacion = StructuralObject.SetValidValue(value, "idAsientoFacturacion")
            ReportPropertyChanged("idAsientoFacturacion")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property idAsientoDevueltoBanco As Nullable(Of Integer)
        Get
            Return _idAsientoDevueltoBanco
        End Get
        Set(value As Nullable(Of Integer))
            ReportPropertyChanging("idAsientoDevueltoBanco")
            ' Likewise, nothing in this class keeps this value in step with the asientos
            ' navigation property.
            _idAsientoDevueltoBanco = StructuralObject.SetValidValue(value, "idAsientoDevueltoBanco")
            ReportPropertyChanged("idAsientoDevueltoBanco")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property FechaAsientoDevueltoBanco As Nullable(Of Date)
        Get
            Return _FechaAsientoDevueltoBanco
        End Get
        Set(value As Nullable(Of Date))
            ReportPropertyChanging("FechaAsientoDevueltoBanco")
            _FechaAsientoDevueltoBanco = StructuralObject.SetValidValue(value, "FechaAsientoDevueltoBanco")
            ReportPropertyChanged("FechaAsientoDevueltoBanco")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property FechaModificacion As Nullable(Of Date)
        Get
            Return _FechaModificacion
        End Get
        Set(value As Nullable(Of Date))
            ' This setter does not stamp the current time itself. The value changes only when
            ' some caller assigns it.
            ReportPropertyChanging("FechaModificacion")
            _FechaModificacion = StructuralObject.SetValidValue(value, "FechaModificacion")
            ReportPropertyChanged("FechaModificacion")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property FechaUltimaLiquidacionAgente As Nullable(Of Date)
        Get
            Return _FechaUltimaLiquidacionAgente
        End Get
        Set(value As Nullable(Of Date))
            ReportPropertyChanging("FechaUltimaLiquidacionAgente")
            _FechaUltimaLiquidacionAgente = StructuralObject.SetValidValue(value, "FechaUltimaLiquidacionAgente")
            ReportPropertyChanged("FechaUltimaLiquidacionAgente")
        End Set
    End Property

    #End Region

    #Region "Navigation Properties"

    ''' <summary>
    ''' XmlIgnore and SoapIgnore keep the related agent out of XML and SOAP serialization.
    ''' DataMember keeps it in DataContract serialization, so the two kinds of serializer carry
    ''' different parts of the object graph.
    ''' </summary>
    <XmlIgnore()>
    <SoapIgnore()>
    <DataMember()>
    <EdmRelationshipNavigationProperty("gestionseltefenModel", "recibos_agentes", "agentes")>
    Public Property agentes As agentes
        Get
            ' Value is Nothing both when no agent is linked and when the reference has not
            ' been loaded yet and lazy loading does not run. Nothing here therefore does not
            ' prove the receipt has no agent; agentesReference.IsLoaded tells the two apart.
            ' The relationship and role names are plain strings, so a typo fails at run time
            ' rather than at compile time.
            Return DirectCast(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of agentes)("gestionseltefenModel.recibos_agentes", "agentes").Value
        End Get
        Set(value As agentes)
            ' Assigning Nothing removes the link to the agent. Assigning an agent tracked by a
            ' different ObjectContext throws InvalidOperationException.
            DirectCast(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of agentes)("gestionseltefenModel.recibos_agentes", "agentes").Value = value
        End Set
    End Property

    ''' <summary>
    ''' Browsable False hides this from property grids and designers. The EntityReference gives
    ''' access to Load, IsLoaded and EntityKey for the agent, which the plain agentes property
    ''' does not.
    ''' </summary>
    <Browsable(False)>
    <DataMember()>
    Public Property agentesReference As EntityReference(Of agentes)
        Get
            Return DirectCast(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of agentes)("gestionseltefenModel.recibos_agentes", "agentes")
        End Get
        Set(value As EntityReference(Of agentes))
            ' A Nothing value is ignored instead of clearing the link, so this setter cannot
            ' detach the agent; assign agentes = Nothing for that. InitializeRelatedReference
            ' is meant for a detached entity, such as one being rebuilt by a serializer.
            If value IsNot Nothing Then DirectCast(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of agentes)("gestionseltefenModel.recibos_agentes", "agentes", value)
        End Set
    End Property

    <XmlIgnore()>
    <SoapIgnore()>
    <DataMember()>
    <EdmRelationshipNavigationProperty("gestionseltefenModel", "amortizacionesrecibos_recibos", "amortizacionrecibos")>
    Public Property amortizacionrecibos As EntityCollection(Of amortizacionrecibos)
        Get
            ' The returned collection is never Nothing. It is empty until related
            ' amortizacionrecibos rows are loaded or added, so a Count of 0 does not prove
            ' there are none in the database.
            Return DirectCast(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of amortizacionrecibos)("gestionseltefenModel.amortizacionesrecibos_recibos", "amortizacionrecibos")
        End Get
        Set(value As EntityCollection(Of amortizacionrecibos))
            ' As with the references, Nothing is ignored here. The setter lets a serializer
            ' hand back a rebuilt collection; it does not replace or clear the existing one.
            If value IsNot Nothing Then DirectCast(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of amortizacionrecibos)("gestionseltefenModel.amortizacionesrecibos_recibos", "amortizacionrecibos", value)
        End Set
    End Property

    ''' <summary>
    ''' This follows recibos_asientoDevueltoBanco, while asientos1 follows
    ''' recibos_asientoFacturacion. Both point at the asientos type, and the property names do
    ''' not say which is which, so check the relationship string before using either one.
    ''' </summary>
    <XmlIgnore()>
    <SoapIgnore()>
    <DataMember()>
    <EdmRelationshipNavigationProperty("gestionseltefenModel", "recibos_asientoDevueltoBanco", "asientos")>
    Public Property asientos As asientos
        Get
            Return DirectCast(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of asientos)("gestionseltefenModel.recibos_asientoDevueltoBanco", "asientos").Value
        End Get
        Set(value As asientos)
            DirectCast(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of asientos)("gestionseltefenModel.recibos_asientoDevueltoBanco", "asientos").Value = value
        End Set
    End Property

    <Browsable(False)>
    <DataMember()>
    Public Property asientosReference As EntityReference(Of asientos)
        Get
            Return DirectCast(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of asientos)("gestionseltefenModel.recibos_asientoDevueltoBanco", "asientos")
        End Get
        Set(value As EntityReference(Of asientos))
            If value IsNot Nothing Then DirectCast(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of asientos)("gestionseltefenModel.recibos_asientoDevueltoBanco", "asientos", value)
        End Set
    End Property

    ''' <summary>
    ''' asientos1 follows recibos_asientoFacturacion, not the bank-return relationship used by
    ''' asientos above.
    ''' </summary>
    <XmlIgnore()>
    <SoapIgnore()>
    <DataMember()>
    <EdmRelationshipNavigationProperty("gestionseltefenModel", "recibos_asientoFacturacion", "asientos")>
    Public Property asientos1 As asientos
        Get
            Return DirectCast(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of asientos)("gestionseltefenModel.recibos_asientoFacturacion", "asientos").Value
        End Get
        Set(value As asientos)
            DirectCast(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of asientos)("gestionseltefenModel.recibos_asientoFacturacion", "asientos").Value = value
        End Set
    End Property

    <Browsable(False)>
    <DataMember()>
    Public Property asientos1Reference As EntityReference(Of asientos)
        Get
            Return DirectCast(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of asientos)("gestionseltefenModel.recibos_asientoFacturacion", "asientos")
        End Get
        Set(value As EntityReference(Of asientos))
            If value IsNot Nothing Then DirectCast(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of asientos)("gestionseltefenModel.recibos_asientoFacturacion", "asientos", value)
        End Set
    End Property

    <XmlIgnore()>
    <SoapIgnore()>
    <DataMember()>
    <EdmRelationshipNavigationProperty("gestionseltefenModel", "detallesagrupacionrecibossepa_recibos", "detallesagrupacionrecibossepa")>
    Public Property detallesagrupacionrecibossepa As EntityCollection(Of detallesagrupacionrecibossepa)
        Get
            ' Like the other collections, this one starts empty for an entity whose related
            ' rows have not been loaded.
            Return DirectCast(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of detallesagrupacionrecibossepa)("gestionseltefenModel.detallesagrupacionrecibossepa_recibos", "detallesagrupacionrecibossepa")
        End Get
        Set(value As EntityCollection(Of detallesagrupacionrecibossepa))
            If value IsNot Nothing Then DirectCast(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of detallesagrupacionrecibossepa)("gestionseltefenModel.detallesagrupacionrecibossepa_recibos", "detallesagrupacionrecibossepa", value)
        End Set
    End Property

    <XmlIgnore()>
    <SoapIgnore()>
    <DataMember()>
    <EdmRelationshipNavigationProperty("gestionseltefenModel", "documentospolizas_recibos", "documentospolizassg")>
    Public Property documentospolizassg As EntityCollection(Of documentospolizassg)
        Get
            Return DirectCast(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of documentospolizassg)("gestionseltefenModel.documentospolizas_recibos", "documentospolizassg")
        End Get
        Set(value As EntityCollection(Of documentospolizassg))
            If value IsNot Nothing Then DirectCast(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of documentospolizassg)("gestionseltefenModel.documentospolizas_recibos", "documentospolizassg", value)
        End Set
    End Property

    ''' <summary>
    ''' Each of the four enumeraciones references follows its own relationship: enumeraciones
    ''' uses recibos_00_Duracion, enumeraciones1 uses recibos_02_Tipo, enumeraciones2 uses
    ''' recibos_03_TipoPago and enumeraciones3 uses recibos_04_CausaBaja. Picking the wrong
    ''' suffix links the receipt to the wrong list without any error.
    ''' </summary>
    <XmlIgnore()>
    <SoapIgnore()>
    <DataMember()>
    <EdmRelationshipNavigationProperty("gestionseltefenModel", "recibos_00_Duracion", "enumeraciones")>
    Public Property enumeraciones As enumeraciones
        Get
            Return DirectCast(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of enumeraciones)("gestionseltefenModel.recibos_00_Duracion", "enumeraciones").Value
        End Get
        Set(value As enumeraciones)
            DirectCast(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of enumeraciones)("gestionseltefenModel.recibos_00_Duracion", "enumeraciones").Value = value
        End Set
    End Property

    <Browsable(False)>
    <DataMember()>
    Public Property enumeracionesReference As EntityReference(Of enumeraciones)
        Get
            Return DirectCast(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of enumeraciones)("gestionseltefenModel.recibos_00_Duracion", "enumeraciones")
        End Get
        Set(value As EntityReference(Of enumeraciones))
            If value IsNot Nothing Then DirectCast(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of enumeraciones)("gestionseltefenModel.recibos_00_Duracion", "enumeraciones", value)
        End Set
    End Property

    ''' <summary>
    ''' enumeraciones1 follows recibos_02_Tipo.
    ''' </summary>
    <XmlIgnore()>
    <SoapIgnore()>
    <DataMember()>
    <EdmRelationshipNavigationProperty("gestionseltefenModel", "recibos_02_Tipo", "enumeraciones")>
    Public Property enumeraciones1 As enumeraciones
        Get
            Return DirectCast(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of enumeraciones)("gestionseltefenModel.recibos_02_Tipo", "enumeraciones").Value
        End Get
        Set(value As enumeraciones)
            DirectCast(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of enumeraciones)("gestionseltefenModel.recibos_02_Tipo", "enumeraciones").Value = value
        End Set
    End Property

    <Browsable(False)>
    <DataMember()>
    Public Property enumeraciones1Reference As EntityReference(Of enumeraciones)
        Get
            Return DirectCast(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of enumeraciones)("gestionseltefenModel.recibos_02_Tipo", "enumeraciones")
        End Get
        Set(value As EntityReference(Of enumeraciones))
            If value IsNot Nothing Then DirectCast(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of enumeraciones)("gestionseltefenModel.recibos_02_Tipo", "enumeraciones", value)
        End Set
    End Property

    ''' <summary>
    ''' enumeraciones2 follows recibos_03_TipoPago.
    ''' </summary>
    <XmlIgnore()>
    <SoapIgnore()>
    <DataMember()>
    <EdmRelationshipNavigationProperty("gestionseltefenModel", "recibos_03_TipoPago", "enumeraciones")>
    Public Property enumeraciones2 As enumeraciones
        Get
            Return DirectCast(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of enumeraciones)("gestionseltefenModel.recibos_03_TipoPago", "enumeraciones").Value
        End Get
        Set(value As enumeraciones)
            DirectCast(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of enumeraciones)("gestionseltefenModel.recibos_03_TipoPago", "enumeraciones").Value = value
        End Set
    End Property

    <Browsable(False)>
    <DataMember()>
    Public Property enumeraciones2Reference As EntityReference(Of enumeraciones)
        Get
            Return DirectCast(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of enumeraciones)("gestionseltefenModel.recibos_03_TipoPago", "enumeraciones")
        End Get
        Set(value As EntityReference(Of enumeraciones))
            If value IsNot Nothing Then DirectCast(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of enumeraciones)("gestionseltefenModel.recibos_03_TipoPago", "enumeraciones", value)
        End Set
    End Property

    ''' <summary>
    ''' enumeraciones3 follows recibos_04_CausaBaja.
    ''' </summary>
    <XmlIgnore()>
    <SoapIgnore()>
    <DataMember()>
    <EdmRelationshipNavigationProperty("gestionseltefenModel", "recibos_04_CausaBaja", "enumeraciones")>
    Public Property enumeraciones3 As enumeraciones
        Get
            Return DirectCast(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of enumeraciones)("gestionseltefenModel.recibos_04_CausaBaja", "enumeraciones").Value
        End Get
        Set(value As enumeraciones)
            DirectCast(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of enumeraciones)("gestionseltefenModel.recibos_04_CausaBaja", "enumeraciones").Value = value
        End Set
    End Property

    <Browsable(False)>
    <DataMember()>
    Public Property enumeraciones3Reference As EntityReference(Of enumeraciones)
        Get
            Return DirectCast(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of enumeraciones)("gestionseltefenModel.recibos_04_CausaBaja", "enumeraciones")
        End Get
        Set(value As EntityReference(Of enumeraciones))
            If value IsNot Nothing Then DirectCast(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of enumeraciones)("gestionseltefenModel.recibos_04_CausaBaja", "enumeraciones", value)
        End Set
    End Property

    #End Region

End Class
