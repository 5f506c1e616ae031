' Maps a received invoice of the gestionseltefenModel model onto an Entity Framework EntityObject.
' It holds required header data, three optional base-and-percentage pairs, and stored totals and
' payment figures. It also navigates to its lines, an entidades record, two ficheros records, a
' usuarios record and movimientoscaja entries. Every scalar setter passes the value through
' StructuralObject.SetValidValue between ReportPropertyChanging and ReportPropertyChanged, so the
' object context marks the member modified and PropertyChanged listeners are told. The companion
' partial class builds idProveedor_Nulable, the CuotaIVA values, ImportePendiente and
' FicheroAdjuntoTMP on these members. Related entities are reached through the RelationshipManager
' by association name and target role, not through stored fields.
Imports System.ComponentModel
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization
Imports System.Xml.Serialization

'''<summary>
''' No Metadata Documentation available.
'''</summary>
<EdmEntityTypeAttribute(NamespaceName:="gestionseltefenModel", Name:="facturasrecibidas")>
<Serializable()>
<DataContractAttribute(IsReference:=True)>
Partial Public Class facturasrecibidas
    Inherits EntityObject
    '''<summary>
    ''' Create a new facturasrecibidas object.
    '''</summary>
    '''<param name="idFactura">Initial value of the idFactura property.</param>
    '''<param name="numeroFactura">Initial value of the NumeroFactura property.</param>
    '''<param name="fechaFactura">Initial value of the FechaFactura property.</param>
    '''<param name="fechaRegistro">Initial value of the FechaRegistro property.</param>
    '''<param name="idProveedor">Initial value of the idProveedor property.</param>
    '''<param name="totalBaseImponible">Initial value of the TotalBaseImponible property.</param>
    '''<param name="totalIVA">Initial value of the TotalIVA property.</param>
    '''<param name="porcentajeIRPF">Initial value of the PorcentajeIRPF property.</param>
    '''<param name="iRPF">Initial value of the IRPF property.</param>
    '''<param name="totalFactura">Initial value of the TotalFactura property.</param>
    '''<param name="importePagado">Initial value of the ImportePagado property.</param>
    Public Shared Function Createfacturasrecibidas(ByVal idFactura As Integer, ByVal numeroFactura As String, ByVal fechaFactura As Date, ByVal fechaRegistro As Date, ByVal idProveedor As Integer, ByVal totalBaseImponible As Double, ByVal totalIVA As Double, ByVal porcentajeIRPF As Double, ByVal iRPF As Double, ByVal totalFactura As Double, ByVal importePagado As Double) As facturasrecibidas
        ' Factory for a new invoice with every non-nullable member set. The bases, percentages,
        ' FechaPago, the nullable ids and all relations stay empty until assigned.
        Dim facturasrecibidas As New facturasrecibidas()
        facturasrecibidas.idFactura = idFactura
        ' NumeroFactura must not be Nothing here, because its setter rejects Nothing through
        ' SetValidValue.
        facturasrecibidas.NumeroFactura = numeroFactura
        facturasrecibidas.FechaFactura = fechaFactura
        facturasrecibidas.FechaRegistro = fechaRegistro
        ' A 0 passed here later reads back as Nothing through idProveedor_Nulable.
        facturasrecibidas.idProveedor = idProveedor
        ' The totals are taken as given; this factory does not derive TotalBaseImponible,
        ' TotalIVA, IRPF or TotalFactura from the per-rate bases and percentages.
        facturasrecibidas.TotalBaseImponible = totalBaseImponible
        facturasrecibidas.TotalIVA = totalIVA
        facturasrecibidas.PorcentajeIRPF = porcentajeIRPF
        facturasrecibidas.IRPF = iRPF
        facturasrecibidas.TotalFactura = totalFactura
        ' ImportePagado together with TotalFactura feeds ImportePendiente; for example, 121 and 50
        ' give a pending 71.
        facturasrecibidas.ImportePagado = importePagado
        Return facturasrecibidas
    End Function
    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property idFactura() As Integer
        Get
            Return Me._idFactura
        End Get
        Set(ByVal value As Integer)
            ' Only the key setter checks for a real change before reporting. Re-assigning the
            ' current id to a tracked invoice therefore never reaches the context's key-change
            ' check, which raises an error for tracked entities.
            If (Me._idFactura <> value) Then
                Me.ReportPropertyChanging("idFactura")
                Me._idFactura = StructuralObject.SetValidValue(value, "idFactura")
                Me.ReportPropertyChanged("idFactura")
            End If
        End Set
    End Property
    Private _idFactura As Integer
    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property NumeroFactura() As String
        Get
            Return Me._NumeroFactura
        End Get
        Set(ByVal value As String)
            ' The changing notification comes before the store so the context can capture the
            ' original value first.
            Me.ReportPropertyChanging("NumeroFactura")
            ' False marks the column required: SetValidValue throws a ConstraintException for
            ' Nothing, so the number cannot be cleared to Nothing. An empty string still passes.
            Me._NumeroFactura = StructuralObject.SetValidValue(value, False, "NumeroFactura")
            Me.ReportPropertyChanged("NumeroFactura")
        End Set
    End Property
    Private _NumeroFactura As String
    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property FechaFactura() As Date
        Get
            Return Me._FechaFactura
        End Get
        Set(ByVal value As Date)
            ' Date members here are non-nullable, so an unset FechaFactura keeps Date's default
            ' value rather than Nothing.
            Me.ReportPropertyChanging("FechaFactura")
            Me._FechaFactura = StructuralObject.SetValidValue(value, "FechaFactura")
            Me.ReportPropertyChanged("FechaFactura")
        End Set
    End Property
    Private _FechaFactura As Date
    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property FechaRegistro() As Date
        Get
            Return Me._FechaRegistro
        End Get
        Set(ByVal value As Date)
            ' FechaRegistro is set independently of FechaFactura; neither setter compares or
            ' orders the two.
            Me.ReportPropertyChanging("FechaRegistro")
            Me._FechaRegistro = StructuralObject.SetValidValue(value, "FechaRegistro")
            Me.ReportPropertyChanged("FechaRegistro")
        End Set
    End Property
    Private _FechaRegistro As Date
    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property idProveedor() As Integer
        Get
            ' Read by idProveedor_Nulable, which reports 0 as Nothing and writes back only
            ' non-Nothing values.
            Return Me._idProveedor
        End Get
        Set(ByVal value As Integer)
            Me.ReportPropertyChanging("idProveedor")
            ' This setter changes only the scalar and does not touch the entidades navigation.
            Me._idProveedor = StructuralObject.SetValidValue(value, "idProveedor")
            Me.ReportPropertyChanged("idProveedor")
        End Set
    End Property
    Private _idProveedor As Integer
    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property BaseImponible1() As Nullable(Of Double)
        Get
            ' CuotaIVA1 multiplies this by PorcentajeIVA1 and divides by 100, rounding to cents;
            ' for example, 200 at 21 gives 42.
            Return Me._BaseImponible1
        End Get
        Set(ByVal value As Nullable(Of Double))
            Me.ReportPropertyChanging("BaseImponible1")
            ' For Nullable(Of Double) SetValidValue returns the value as given, Nothing included.
            Me._BaseImponible1 = StructuralObject.SetValidValue(value, "BaseImponible1")
            Me.ReportPropertyChanged("BaseImponible1")
        End Set
    End Property
    Private _BaseImponible1 As Nullable(Of Double)
    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property BaseImponible2() As Nullable(Of Double)
        Get
            ' Pairs with PorcentajeIVA2 in the same way to give CuotaIVA2.
            Return Me._BaseImponible2
        End Get
        Set(ByVal value As Nullable(Of Double))
            Me.ReportPropertyChanging("BaseImponible2")
            Me._BaseImponible2 = StructuralObject.SetValidValue(value, "BaseImponible2")
            Me.ReportPropertyChanged("BaseImponible2")
        End Set
    End Property
    Private _BaseImponible2 As Nullable(Of Double)
    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property BaseImponible3() As Nullable(Of Double)
        Get
            ' Third base, read by CuotaIVA3.
            Return Me._BaseImponible3
        End Get
        Set(ByVal value As Nullable(Of Double))
            Me.ReportPropertyChanging("BaseImponible3")
            Me._BaseImponible3 = StructuralObject.SetValidValue(value, "BaseImponible3")
            Me.ReportPropertyChanged("BaseImponible3")
        End Set
    End Property
    Private _BaseImponible3 As Nullable(Of Double)
    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property PorcentajeIVA1() As Nullable(Of Double)
        Get
            ' The percentage, not the base, decides whether CuotaIVA1 has a value. Nothing here
            ' makes CuotaIVA1 Nothing, while a set percentage needs BaseImponible1 to hold a value
            ' for the CDbl conversion there.
            Return Me._PorcentajeIVA1
        End Get
        Set(ByVal value As Nullable(Of Double))
            Me.ReportPropertyChanging("PorcentajeIVA1")
            ' Changing this does not notify CuotaIVA1 listeners; RefrescaExtensiones raises that
            ' notification.
            Me._PorcentajeIVA1 = StructuralObject.SetValidValue(value, "PorcentajeIVA1")
            Me.ReportPropertyChanged("PorcentajeIVA1")
        End Set
    End Property
    Private _PorcentajeIVA1 As Nullable(Of Double)
    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property PorcentajeIVA2() As Nullable(Of Double)
        Get
            Return Me._PorcentajeIVA2
        End Get
        Set(ByVal value As Nullable(Of Double))
            Me.ReportPropertyChanging("PorcentajeIVA2")
            Me._PorcentajeIVA2 = StructuralObject.SetValidValue(value, "PorcentajeIVA2")
            Me.ReportPropertyChanged("PorcentajeIVA2")
        End Set
    End Property
    Private _PorcentajeIVA2 As Nullable(Of Double)
    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property PorcentajeIVA3() As Nullable(Of Double)
        Get
            Return Me._PorcentajeIVA3
        End Get
        Set(ByVal value As Nullable(Of Double))
            Me.ReportPropertyChanging("PorcentajeIVA3")
            ' Setting this to Nothing makes CuotaIVA3 Nothing regardless of BaseImponible3.
            Me._PorcentajeIVA3 = StructuralObject.SetValidValue(value, "PorcentajeIVA3")
            Me.ReportPropertyChanged("PorcentajeIVA3")
        End Set
    End Property
    Private _PorcentajeIVA3 As Nullable(Of Double)
    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property TotalBaseImponible() As Double
        Get
            ' A stored total, kept in step with the per-rate bases only by whoever assigns it; no
            ' member here sums BaseImponible1 to BaseImponible3.
            Return Me._TotalBaseImponible
        End Get
        Set(ByVal value As Double)
            Me.ReportPropertyChanging("TotalBaseImponible")
            Me._TotalBaseImponible = StructuralObject.SetValidValue(value, "TotalBaseImponible")
            Me.ReportPropertyChanged("TotalBaseImponible")
        End Set
    End Property
    Private _TotalBaseImponible As Double
    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property TotalIVA() As Double
        Get
            ' Stored on its own, independent of the CuotaIVA values computed in the companion
            ' class.
            Return Me._TotalIVA
        End Get
        Set(ByVal value As Double)
            Me.ReportPropertyChanging("TotalIVA")
            Me._TotalIVA = StructuralObject.SetValidValue(value, "TotalIVA")
            Me.ReportPropertyChanged("TotalIVA")
        End Set
    End Property
    Private _TotalIVA As Double
    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property PorcentajeIRPF() As Double
        Get
            ' Non-nullable, so an absent percentage is stored as 0, not Nothing.
            Return Me._PorcentajeIRPF
        End Get
        Set(ByVal value As Double)
            Me.ReportPropertyChanging("PorcentajeIRPF")
            Me._PorcentajeIRPF = StructuralObject.SetValidValue(value, "PorcentajeIRPF")
            Me.ReportPropertyChanged("PorcentajeIRPF")
        End Set
    End Property
    Private _PorcentajeIRPF As Double
    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property IRPF() As Double
        Get
            ' Stored alongside PorcentajeIRPF; nothing in this class derives one from the other.
            Return Me._IRPF
        End Get
        Set(ByVal value As Double)
            Me.ReportPropertyChanging("IRPF")
            Me._IRPF = StructuralObject.SetValidValue(value, "IRPF")
            Me.ReportPropertyChanged("IRPF")
        End Set
    End Property
    Private _IRPF As Double
    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property TotalFactura() As Double
        Get
            ' Minuend of ImportePendiente in the companion class.
            Return Me._TotalFactura
        End Get
        Set(ByVal value As Double)
            Me.ReportPropertyChanging("TotalFactura")
            ' Every assignment marks TotalFactura modified, even with an equal value, since this
            ' setter has no equality guard.
            Me._TotalFactura = StructuralObject.SetValidValue(value, "TotalFactura")
            Me.ReportPropertyChanged("TotalFactura")
        End Set
    End Property
    Private _TotalFactura As Double
    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property ImportePagado() As Double
        Get
            ' Subtracted from TotalFactura for ImportePendiente. A payment above the total yields
            ' a negative pending amount: 100 paid on 80 gives -20.
            Return Me._ImportePagado
        End Get
        Set(ByVal value As Double)
            Me.ReportPropertyChanging("ImportePagado")
            Me._ImportePagado = StructuralObject.SetValidValue(value, "ImportePagado")
            Me.ReportPropertyChanged("ImportePagado")
        End Set
    End Property
    Private _ImportePagado As Double
    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property FechaPago() As Nullable(Of Date)
        Get
            ' Nullable date set independently of ImportePagado; neither setter reads the other.
            Return Me._FechaPago
        End Get
        Set(ByVal value As Nullable(Of Date))
            Me.ReportPropertyChanging("FechaPago")
            Me._FechaPago = StructuralObject.SetValidValue(value, "FechaPago")
            Me.ReportPropertyChanged("FechaPago")
        End Set
    End Property
    Private _FechaPago As Nullable(Of Date)
    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property idUsuario() As Nullable(Of Integer)
        Get
            ' Nullable scalar id stored beside the usuarios navigation; this setter changes only
            ' the scalar.
            Return Me._idUsuario
        End Get
        Set(ByVal value As Nullable(Of Integer))
            Me.ReportPropertyChanging("idUsuario")
            Me._idUsuario = StructuralObject.SetValidValue(value, "idUsuario")
            Me.ReportPropertyChanged("idUsuario")
        End Set
    End Property
    Private _idUsuario As Nullable(Of Integer)
    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property idDatosProveedorOriginal() As Nullable(Of Integer)
        Get
            Return Me._idDatosProveedorOriginal
        End Get
        Set(ByVal value As Nullable(Of Integer))
            Me.ReportPropertyChanging("idDatosProveedorOriginal")
            Me._idDatosProveedorOriginal = StructuralObject.SetValidValue(value, "idDatosProveedorOriginal")
            Me.ReportPropertyChanged("idDatosProveedorOriginal")
        End Set
    End Property
    Private _idDatosProveedorOriginal As Nullable(Of Integer)
    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property idFichero() As Nullable(Of Integer)
        Get
            ' Nullable id stored beside the ficheros and ficheros1 navigations; the setter updates
            ' neither navigation.
            Return Me._idFichero
        End Get
        Set(ByVal value As Nullable(Of Integer))
            Me.ReportPropertyChanging("idFichero")
            Me._idFichero = StructuralObject.SetValidValue(value, "idFichero")
            Me.ReportPropertyChanged("idFichero")
        End Set
    End Property
    Private _idFichero As Nullable(Of Integer)
    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <XmlIgnoreAttribute(), SoapIgnoreAttribute(), DataMemberAttribute(), EdmRelationshipNavigationPropertyAttribute("gestionseltefenModel", "detallesfacturasrecibidas_facturasrecibidas", "detallesfacturasrecibidas")>
    Public Property detallesfacturasrecibidas() As EntityCollection(Of detallesfacturasrecibidas)
        Get
            ' Returns the live collection held by the RelationshipManager, so Add and Remove on it
            ' change the relationship directly and each line's facturasrecibidas follows. With
            ' DataContractAttribute(IsReference:=True) on both classes, the cycle between an
            ' invoice and its lines serializes as references instead of looping.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of detallesfacturasrecibidas)("gestionseltefenModel.detallesfacturasrecibidas_facturasrecibidas", "detallesfacturasrecibidas")
        End Get
        Set(ByVal value As EntityCollection(Of detallesfacturasrecibidas))
            ' Nothing is ignored, leaving the existing collection in place. A non-Nothing value
            ' goes through InitializeRelatedCollection, which expects a fresh, unattached
            ' collection such as one produced by deserialization.
            If (Not (value) Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of detallesfacturasrecibidas)("gestionseltefenModel.detallesfacturasrecibidas_facturasrecibidas", "detallesfacturasrecibidas", value)
            End If
        End Set
    End Property
    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <XmlIgnoreAttribute(), SoapIgnoreAttribute(), DataMemberAttribute(), EdmRelationshipNavigationPropertyAttribute("gestionseltefenModel", "facturasrecibidas_proveedores", "entidades")>
    Public Property entidades() As entidades
        Get
            ' The related entidades record through association facturasrecibidas_proveedores; it
            ' may be Nothing when not related or not loaded.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of entidades)("gestionseltefenModel.facturasrecibidas_proveedores", "entidades").Value
        End Get
        Set(ByVal value As entidades)
            ' Assigning Nothing drops the relationship to the entidades record.
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of entidades)("gestionseltefenModel.facturasrecibidas_proveedores", "entidades").Value = value
        End Set
    End Property
    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <BrowsableAttribute(False), DataMemberAttribute()>
    Public Property entidadesReference() As EntityReference(Of entidades)
        Get
            ' Gives access to the EntityReference, for Load or for setting its EntityKey to relate
            ' a record without fetching it.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of entidades)("gestionseltefenModel.facturasrecibidas_proveedores", "entidades")
        End Get
        Set(ByVal value As EntityReference(Of entidades))
            ' Accepts only non-Nothing references, as the other Reference setters do.
            If (Not (value) Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of entidades)("gestionseltefenModel.facturasrecibidas_proveedores", "entidades", value)
            End If
        End Set
    End Property
    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <XmlIgnoreAttribute(), SoapIgnoreAttribute(), DataMemberAttribute(), EdmRelationshipNavigationPropertyAttribute("gestionseltefenModel", "facturasrecibidas_DatosOriginales", "ficheros")>
    Public Property ficheros() As ficheros
        Get
            ' ficheros and ficheros1 share the type ficheros but follow different associations:
            ' facturasrecibidas_DatosOriginales here and facturasrecibidas_ficheros for ficheros1.
            ' The same invoice can therefore point at two different records.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of ficheros)("gestionseltefenModel.facturasrecibidas_DatosOriginales", "ficheros").Value
        End Get
        Set(ByVal value As ficheros)
            ' Setting this changes only the DatosOriginales association; FicheroAdjuntoTMP never
            ' reads it.
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of ficheros)("gestionseltefenModel.facturasrecibidas_DatosOriginales", "ficheros").Value = value
        End Set
    End Property
    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <BrowsableAttribute(False), DataMemberAttribute()>
    Public Property ficherosReference() As EntityReference(Of ficheros)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of ficheros)("gestionseltefenModel.facturasrecibidas_DatosOriginales", "ficheros")
        End Get
        Set(ByVal value As EntityReference(Of ficheros))
            If (Not (value) Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of ficheros)("gestionseltefenModel.facturasrecibidas_DatosOriginales", "ficheros", value)
            End If
        End Set
    End Property
    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <XmlIgnoreAttribute(), SoapIgnoreAttribute(), DataMemberAttribute(), EdmRelationshipNavigationPropertyAttribute("gestionseltefenModel", "facturasrecibidas_ficheros", "ficheros")>
    Public Property ficheros1() As ficheros
        Get
            ' Backs FicheroAdjuntoTMP: the attachment name shown comes from this record's
            ' NombreFichero, and clearing that name sets this to Nothing.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of ficheros)("gestionseltefenModel.facturasrecibidas_ficheros", "ficheros").Value
        End Get
        Set(ByVal value As ficheros)
            ' Attaching a new record here raises no FicheroAdjuntoTMP notification.
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of ficheros)("gestionseltefenModel.facturasrecibidas_ficheros", "ficheros").Value = value
        End Set
    End Property
    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <BrowsableAttribute(False), DataMemberAttribute()>
    Public Property ficheros1Reference() As EntityReference(Of ficheros)
        Get
            ' Reference end for facturasrecibidas_ficheros; its EntityKey identifies the attached
            ' record even before Value is loaded.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of ficheros)("gestionseltefenModel.facturasrecibidas_ficheros", "ficheros")
        End Get
        Set(ByVal value As EntityReference(Of ficheros))
            ' Lets serializers restore the reference together with its EntityKey; a Nothing from
            ' them is ignored.
            If (Not (value) Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of ficheros)("gestionseltefenModel.facturasrecibidas_ficheros", "ficheros", value)
            End If
        End Set
    End Property
    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <XmlIgnoreAttribute(), SoapIgnoreAttribute(), DataMemberAttribute(), EdmRelationshipNavigationPropertyAttribute("gestionseltefenModel", "facturasrecibidas_usuarios", "usuarios")>
    Public Property usuarios() As usuarios
        Get
            ' The user through association facturasrecibidas_usuarios, separate from the idUsuario
            ' scalar.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of usuarios)("gestionseltefenModel.facturasrecibidas_usuarios", "usuarios").Value
        End Get
        Set(ByVal value As usuarios)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of usuarios)("gestionseltefenModel.facturasrecibidas_usuarios", "usuarios").Value = value
        End Set
    End Property
    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <BrowsableAttribute(False), DataMemberAttribute()>
    Public Property usuariosReference() As EntityReference(Of usuarios)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of usuarios)("gestionseltefenModel.facturasrecibidas_usuarios", "usuarios")
        End Get
        Set(ByVal value As EntityReference(Of usuarios))
            If (Not (value) Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of usuarios)("gestionseltefenModel.facturasrecibidas_usuarios", "usuarios", value)
            End If
        End Set
    End Property
    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <XmlIgnoreAttribute(), SoapIgnoreAttribute(), DataMemberAttribute(), EdmRelationshipNavigationPropertyAttribute("gestionseltefenModel", "movimientoscaja_facturasrecibidas", "movimientoscaja")>
    Public Property movimientoscaja() As EntityCollection(Of movimientoscaja)
        Get
            ' Live collection of movimientoscaja entries linked by association
            ' movimientoscaja_facturasrecibidas. With no entries it is empty rather than Nothing.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of movimientoscaja)("gestionseltefenModel.movimientoscaja_facturasrecibidas", "movimientoscaja")
        End Get
        Set(ByVal value As EntityCollection(Of movimientoscaja))
            ' Same guard as the lines collection: Nothing leaves the current collection untouched.
            If (Not (value) Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of movimientoscaja)("gestionseltefenModel.movimientoscaja_facturasrecibidas", "movimientoscaja", value)
            End If
        End Set
    End Property

End Class
