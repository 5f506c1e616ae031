' Defines an Entity Framework entity for a cash movement, plus the integer codes for its movement
' type. The mapped scalar properties store values in private fields, and every setter reports the
' change to the change tracker. The navigation properties read and write related entities through
' the RelationshipManager, including a self-association that links each movement to one movement
' on the reference end (movimientoscaja2) and lets that movement hold a collection on the other
' end (movimientoscaja1). The read-only helpers derive display text and totals from these values.
' The totals only add up the related movements that are loaded into the collection when they are
' read.
Imports System.Xml.Serialization
Imports System.Runtime.Serialization
Imports System.ComponentModel
Imports System.Data.Entity.Core.Objects.DataClasses
Imports tsl5.Extensiones

''' <summary>
''' The EDM attributes bind the class to the movimientoscaja entity type of gestionseltefenModel.
''' DataContract with IsReference:=True makes DataContract serialization keep object references, so
''' the self-association's cycles are written once instead of being repeated.
''' </summary>
<Serializable()>
<EdmEntityTypeAttribute(NamespaceName:="gestionseltefenModel", Name:="movimientoscaja")>
<DataContractAttribute(IsReference:=True)>
Public Class movimientoscaja
    Inherits EntityObject

    ''' <summary>
    ''' Backing stores for the mapped scalar properties. Write them only through their properties,
    ''' because a direct field write skips ReportPropertyChanging and ReportPropertyChanged, and the
    ''' context would then not see the change.
    ''' </summary>
    Private _idMovimiento As Integer
    Private _idCaja As Integer
    Private _Importe As Double
    Private _Fecha As Date
    Private _FechaCreacion As Date
    ''' <summary>
    ''' The Integer? and Date? fields match columns mapped with IsNullable:=True, so Nothing is a
    ''' valid stored value for them.
    ''' </summary>
    Private _idMovimientoCierre As Integer?
    Private _idUsuario As Integer?
    Private _FechaSupervision As Date?
    Private _idUsuarioSupervisa As Integer?
    Private _DocumentoPago As String
    Private _Observaciones As String
    Private _NumeroRecibo As String
    Private _Tipo As Integer
    Private _idFacturaRecibida As Integer?
    Private _SaldoAntesCierre As Double

    ''' <summary>
    ''' Returns the Fecha of the movement on the reference end of the self-association. If that
    ''' reference holds no entity, the result is Nothing, not a default date.
    ''' </summary>
    Public ReadOnly Property FechaCierre As Date?
        Get
            If movimientoscaja2 IsNot Nothing Then
                Return movimientoscaja2.Fecha
            Else
                Return Nothing
            End If
        End Get
    End Property

    ''' <summary>
    ''' Groups movement types into classes. FIANZA and RECIBO_PROVEEDOR both give "A" and
    ''' OTROS_GASTOS_O_INGRESOS gives "B". Every other Tipo gives "TRASPASOS", including
    ''' RECIBO_CLIENTE (0), CIERRE_CAJA (9) and integers outside the enum. For example, Tipo 0 gives
    ''' "TRASPASOS".
    ''' </summary>
    Public ReadOnly Property Clase As String
        Get
            Select Case Me.Tipo
                Case TipoMovimientoEnum.FIANZA
                    Return "A"
                Case TipoMovimientoEnum.RECIBO_PROVEEDOR
                    Return "A"
                Case TipoMovimientoEnum.OTROS_GASTOS_O_INGRESOS
                    Return "B"
                Case Else
                    Return "TRASPASOS"
            End Select
        End Get
    End Property

    ''' <summary>
    ''' Shows Importe with the sign flipped, and the setter writes through Importe so the change is
    ''' reported under "Importe". For example, setting 50 stores Importe = -50, and reading it back
    ''' gives 50.
    ''' </summary>
    Public Property ImporteNegativo As Double
        Get
            Return Importe * -1
        End Get
        Set(value As Double)
            Importe = value * -1
        End Set
    End Property

    ''' <summary>
    ''' Checks only idFacturaRecibida, so when that id has a value, facturasrecibidas and its
    ''' entidades must already be loaded. With no id it returns "" and does not touch the
    ''' navigation.
    ''' </summary>
    Public ReadOnly Property RazonSocial As String
        Get
            If idFacturaRecibida.HasValue Then
                Return Me.facturasrecibidas.entidades.RazonSocial
            Else
                Return ""
            End If
        End Get
    End Property


    ''' <summary>
    ''' Same precondition as RazonSocial: a non-null idFacturaRecibida needs facturasrecibidas to be
    ''' loaded. Otherwise it returns "".
    ''' </summary>
    Public ReadOnly Property ReferenciaDocumento As String
        Get
            If idFacturaRecibida.HasValue Then
                Return Me.facturasrecibidas.NumeroFactura
            Else
                Return ""
            End If
        End Get
    End Property

    ''' <summary>
    ''' Converts the stored integer to the enum's member name and turns underscores into spaces. For
    ''' example, Tipo 2 gives "RECIBO PROVEEDOR". An integer with no enum member shows as its
    ''' digits, so 7 gives "7". Renaming an enum member changes this text.
    ''' </summary>
    Public ReadOnly Property DescripcionTipoMovimiento As String
        Get
            Return CType(Me.Tipo, TipoMovimientoEnum).ToString.Replace("_", " ")
        End Get
    End Property

    ''' <summary>
    ''' Treats idCaja 0 as "no caja", so it reads as Nothing. The setter ignores Nothing and leaves
    ''' idCaja unchanged, yet it still raises OnPropertyChanged for idCaja_Nulable. A non-null value
    ''' goes through the idCaja setter, which reports "idCaja".
    ''' </summary>
    Public Property idCaja_Nulable As Integer?
        Get
            If Me.idCaja = 0 Then
                Return Nothing
            Else
                Return Me.idCaja
            End If
        End Get
        Set(value As Integer?)
            If value.HasValue Then
                Me.idCaja = value
            End If
            OnPropertyChanged("idCaja_Nulable")
        End Set
    End Property

    ''' <summary>
    ''' ToList returns a new list taken from the collection at the moment it is read. Later
    ''' additions to movimientoscaja1 or removals from it are not reflected in a list you already
    ''' hold.
    ''' </summary>
    Public ReadOnly Property MovimientosDelCierre As List(Of movimientoscaja)
        Get
            Return movimientoscaja1.ToList
        End Get
    End Property


    ''' <summary>
    ''' RECIBO_PROVEEDOR needs facturasrecibidas.entidades to be loaded, and this case does not
    ''' check idFacturaRecibida. For OTROS_GASTOS_O_INGRESOS, only a strictly positive Importe
    ''' counts as "Ingreso", so Importe 0 gives "Gasto: ...". With &amp; a Nothing Observaciones
    ''' adds nothing to the text, but in the Case Else branch Observaciones is returned as it is and
    ''' may be Nothing.
    ''' </summary>
    Public ReadOnly Property Descripcion As String
        Get
            Select Case Me.Tipo
                Case TipoMovimientoEnum.RECIBO_PROVEEDOR
                    Return "Pago a " & Me.facturasrecibidas.entidades.RazonSocial
                Case TipoMovimientoEnum.OTROS_GASTOS_O_INGRESOS
                    If Me.Importe > 0 Then
                        Return "Ingreso: " & Me.Observaciones
                    Else
                        Return "Gasto: " & Me.Observaciones
                    End If
                Case Else
                    Return Me.Observaciones
            End Select
        End Get
    End Property

    ''' <summary>
    ''' Adds up Importe over the loaded movimientoscaja1 collection. An empty collection gives 0.
    ''' </summary>
    Public ReadOnly Property ImporteCerrado As Double
        Get
            Return movimientoscaja1.Sum(Function(x) x.Importe)
        End Get
    End Property


    ''' <summary>
    ''' Balance after adding the linked movements. For example, SaldoAntesCierre 100 with linked
    ''' Importes +50 and -30 gives ImporteCerrado 20, so the result is 120.
    ''' </summary>
    Public ReadOnly Property SaldoDespuesCierre As Double
        Get
            Return Me.SaldoAntesCierre + Me.ImporteCerrado
        End Get
    End Property

    ''' <summary>
    ''' Declared without an As clause, so callers get the Double sum typed as Object. Only strictly
    ''' positive Importes count. For example, +50, -30 and 0 give 50.
    ''' </summary>
    Public ReadOnly Property ImporteEntradasMovimientosCerrados
        Get
            Return movimientoscaja1.Where(Function(x) x.Importe > 0).Sum(Function(x) x.Importe)
        End Get
    End Property


    ''' <summary>
    ''' Adds up the negative Importes and flips the sign, so the result is a positive amount. For
    ''' +50, -30 and 0 it gives 30. Entradas minus Salidas always equals ImporteCerrado, because
    ''' zero amounts add nothing to either side: 50 - 30 = 20.
    ''' </summary>
    Public ReadOnly Property ImporteSalidasMovimientosCerrados
        Get
            Return movimientoscaja1.Where(Function(x) x.Importe < 0).Sum(Function(x) x.Importe) * -1
        End Get
    End Property

    ''' <summary>
    ''' A movement whose key is still 0 shows a placeholder instead of a number. Once it has a key,
    ''' a NumeroRecibo that compares equal to "" after NothingAVacio falls back to the key. For
    ''' example, idMovimiento 42 with an empty NumeroRecibo gives "42".
    ''' </summary>
    Public ReadOnly Property NumeroReciboTMP As String
        Get
            If Me.idMovimiento = 0 Then
                Return "« AUTOMÁTICO »"
            Else
                If Me.NumeroRecibo.NothingAVacio = "" Then
                    Return Me.idMovimiento.ToString
                Else
                    Return Me.NumeroRecibo
                End If
            End If
        End Get
    End Property

    ''' <summary>
    ''' Factory that sets only the non-nullable scalars. Every nullable field, and every navigation,
    ''' is left as Nothing. Each assignment goes through its property setter, so change
    ''' notifications fire. The new object is not added to any context.
    ''' </summary>
    Public Shared Function Createmovimientoscaja(idMovimiento As Integer, idCaja As Integer, importe As Double, fecha As Date, fechaCreacion As Date, tipo As Integer, saldoAntesCierre As Double) As movimientoscaja
        Dim movimiento As New movimientoscaja
        movimiento.idMovimiento = idMovimiento
        movimiento.idCaja = idCaja
        movimiento.Importe = importe
        movimiento.Fecha = fecha
        movimiento.FechaCreacion = fechaCreacion
        movimiento.Tipo = tipo
        movimiento.SaldoAntesCierre = saldoAntesCierre
        Return movimiento
    End Function

    ''' <summary>
    ''' The entity key. This is the only setter that compares values first, so assigning the current
    ''' key reports nothing. Every other scalar setter reports a change even when the value is the
    ''' same.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property idMovimiento As Integer
        Get
            Return _idMovimiento
        End Get
        Set(value As Integer)
            If _idMovimiento <> value Then
                ReportPropertyChanging("idMovimiento")
                _idMovimiento = StructuralObject.SetValidValue(value, "idMovimiento")
                ReportPropertyChanged("idMovimiento")
            End If
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property idCaja As Integer
        Get
            Return _idCaja
        End Get
        Set(value As Integer)
            ' There is no equality check here, so assigning the same idCaja still raises changing
            ' and changed notifications.
            ReportPropertyChanging("idCaja")
            _idCaja = StructuralObject.SetValidValue(value, "idCaja")
            ReportPropertyChanged("idCaja")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property Importe As Double
        Get
            Return _Importe
        End Get
        Set(value As Double)
            ReportPropertyChanging("Importe")
            _Importe = StructuralObject.SetValidValue(value, "Importe")
            ReportPropertyChanged("Importe")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property Fecha As Date
        Get
            Return _Fecha
        End Get
        Set(value As Date)
            ReportPropertyChanging("Fecha")
            _Fecha = StructuralObject.SetValidValue(value, "Fecha")
            ReportPropertyChanged("Fecha")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property FechaCreacion As Date
        Get
            Return _FechaCreacion
        End Get
        Set(value As Date)
            ReportPropertyChanging("FechaCreacion")
            _FechaCreacion = StructuralObject.SetValidValue(value, "FechaCreacion")
            ReportPropertyChanged("FechaCreacion")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property idMovimientoCierre As Integer?
        Get
            Return _idMovimientoCierre
        End Get
        Set(value As Integer?)
            ' Nullable Integer, so SetValidValue accepts Nothing here, and assigning Nothing
            ' clears the stored id.
            ReportPropertyChanging("idMovimientoCierre")
            _idMovimientoCierre = StructuralObject.SetValidValue(value, "idMovimientoCierre")
            ReportPropertyChanged("idMovimientoCierre")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property idUsuario As Integer?
        Get
            Return _idUsuario
        End Get
        Set(value As Integer?)
            ReportPropertyChanging("idUsuario")
            _idUsuario = StructuralObject.SetValidValue(value, "idUsuario")
            ReportPropertyChanged("idUsuario")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property FechaSupervision As Date?
        Get
            Return _FechaSupervision
        End Get
        Set(value As Date?)
            ReportPropertyChanging("FechaSupervision")
            _FechaSupervision = StructuralObject.SetValidValue(value, "FechaSupervision")
            ReportPropertyChanged("FechaSupervision")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property idUsuarioSupervisa As Integer?
        Get
            Return _idUsuarioSupervisa
        End Get
        Set(value As Integer?)
            ReportPropertyChanging("idUsuarioSupervisa")
            _idUsuarioSupervisa = StructuralObject.SetValidValue(value, "idUsuarioSupervisa")
            ReportPropertyChanged("idUsuarioSupervisa")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property DocumentoPago As String
        Get
            Return _DocumentoPago
        End Get
        Set(value As String)
            ReportPropertyChanging("DocumentoPago")
            ' The True argument tells SetValidValue that a null string is allowed. Passing False
            ' would make it reject Nothing for this column.
            _DocumentoPago = StructuralObject.SetValidValue(value, True, "DocumentoPago")
            ReportPropertyChanged("DocumentoPago")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Observaciones As String
        Get
            Return _Observaciones
        End Get
        Set(value As String)
            ReportPropertyChanging("Observaciones")
            _Observaciones = StructuralObject.SetValidValue(value, True, "Observaciones")
            ReportPropertyChanged("Observaciones")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property NumeroRecibo As String
        Get
            Return _NumeroRecibo
        End Get
        Set(value As String)
            ReportPropertyChanging("NumeroRecibo")
            _NumeroRecibo = StructuralObject.SetValidValue(value, True, "NumeroRecibo")
            ReportPropertyChanged("NumeroRecibo")
        End Set
    End Property

    ''' <summary>
    ''' Stored as a plain Integer and never checked against TipoMovimientoEnum. Clase, Descripcion
    ''' and DescripcionTipoMovimiento each decide how to handle values that are not in the enum.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property Tipo As Integer
        Get
            Return _Tipo
        End Get
        Set(value As Integer)
            ReportPropertyChanging("Tipo")
            _Tipo = StructuralObject.SetValidValue(value, "Tipo")
            ReportPropertyChanged("Tipo")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property idFacturaRecibida As Integer?
        Get
            Return _idFacturaRecibida
        End Get
        Set(value As Integer?)
            ReportPropertyChanging("idFacturaRecibida")
            _idFacturaRecibida = StructuralObject.SetValidValue(value, "idFacturaRecibida")
            ReportPropertyChanged("idFacturaRecibida")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property SaldoAntesCierre As Double
        Get
            Return _SaldoAntesCierre
        End Get
        Set(value As Double)
            ReportPropertyChanging("SaldoAntesCierre")
            _SaldoAntesCierre = StructuralObject.SetValidValue(value, "SaldoAntesCierre")
            ReportPropertyChanged("SaldoAntesCierre")
        End Set
    End Property

    ''' <summary>
    ''' Navigation to the related caja through the movimientoscaja_cajas association. XmlIgnore and
    ''' SoapIgnore keep the XML and SOAP serializers from walking into the related graph, while
    ''' DataMember still includes it for DataContract serialization.
    ''' </summary>
    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("gestionseltefenModel", "movimientoscaja_cajas", "cajas")>
    Public Property cajas As cajas
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of cajas)("gestionseltefenModel.movimientoscaja_cajas", "cajas").Value
        End Get
        Set(value As cajas)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of cajas)("gestionseltefenModel.movimientoscaja_cajas", "cajas").Value = value
        End Set
    End Property

    ''' <summary>
    ''' Exposes the EntityReference itself so callers can load it or check whether it is loaded.
    ''' Browsable False hides it from designers and property grids. The setter ignores Nothing and
    ''' otherwise calls InitializeRelatedReference.
    ''' </summary>
    <BrowsableAttribute(False)>
    <DataMemberAttribute()>
    Public Property cajasReference As EntityReference(Of cajas)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of cajas)("gestionseltefenModel.movimientoscaja_cajas", "cajas")
        End Get
        Set(value As EntityReference(Of cajas))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of cajas)("gestionseltefenModel.movimientoscaja_cajas", "cajas", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' Navigation behind RazonSocial, ReferenciaDocumento and the RECIBO_PROVEEDOR Descripcion.
    ''' Those properties dereference it without checking for Nothing.
    ''' </summary>
    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("gestionseltefenModel", "movimientoscaja_facturasrecibidas", "facturasrecibidas")>
    Public Property facturasrecibidas As facturasrecibidas
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of facturasrecibidas)("gestionseltefenModel.movimientoscaja_facturasrecibidas", "facturasrecibidas").Value
        End Get
        Set(value As facturasrecibidas)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of facturasrecibidas)("gestionseltefenModel.movimientoscaja_facturasrecibidas", "facturasrecibidas").Value = value
        End Set
    End Property

    <BrowsableAttribute(False)>
    <DataMemberAttribute()>
    Public Property facturasrecibidasReference As EntityReference(Of facturasrecibidas)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of facturasrecibidas)("gestionseltefenModel.movimientoscaja_facturasrecibidas", "facturasrecibidas")
        End Get
        Set(value As EntityReference(Of facturasrecibidas))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of facturasrecibidas)("gestionseltefenModel.movimientoscaja_facturasrecibidas", "facturasrecibidas", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' usuarios and usuarios1 are both of type usuarios but use different associations. This one
    ''' uses movimientoscaja_00_usuarios, and usuarios1 uses movimientoscaja_01_usuariossupervisor,
    ''' so mixing up the relationship names would swap which user is read or written.
    ''' </summary>
    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("gestionseltefenModel", "movimientoscaja_00_usuarios", "usuarios")>
    Public Property usuarios As usuarios
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of usuarios)("gestionseltefenModel.movimientoscaja_00_usuarios", "usuarios").Value
        End Get
        Set(value As usuarios)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of usuarios)("gestionseltefenModel.movimientoscaja_00_usuarios", "usuarios").Value = value
        End Set
    End Property

    <BrowsableAttribute(False)>
    <DataMemberAttribute()>
    Public Property usuariosReference As EntityReference(Of usuarios)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of usuarios)("gestionseltefenModel.movimientoscaja_00_usuarios", "usuarios")
        End Get
        Set(value As EntityReference(Of usuarios))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of usuarios)("gestionseltefenModel.movimientoscaja_00_usuarios", "usuarios", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' Reads and writes the association named movimientoscaja_01_usuariossupervisor. The role name
    ''' is "usuarios", as in the property above.
    ''' </summary>
    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("gestionseltefenModel", "movimientoscaja_01_usuariossupervisor", "usuarios")>
    Public Property usuarios1 As usuarios
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of usuarios)("gestionseltefenModel.movimientoscaja_01_usuariossupervisor", "usuarios").Value
        End Get
        Set(value As usuarios)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of usuarios)("gestionseltefenModel.movimientoscaja_01_usuariossupervisor", "usuarios").Value = value
        End Set
    End Property

    <BrowsableAttribute(False)>
    <DataMemberAttribute()>
    Public Property usuarios1Reference As EntityReference(Of usuarios)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of usuarios)("gestionseltefenModel.movimientoscaja_01_usuariossupervisor", "usuarios")
        End Get
        Set(value As EntityReference(Of usuarios))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of usuarios)("gestionseltefenModel.movimientoscaja_01_usuariossupervisor", "usuarios", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' Collection end of the movimientoscaja_movimientoscaja self-association. ImporteCerrado, the
    ''' entry and exit totals and MovimientosDelCierre all read it. The setter ignores Nothing and
    ''' otherwise initializes the collection from the value given.
    ''' </summary>
    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("gestionseltefenModel", "movimientoscaja_movimientoscaja", "movimientoscaja1")>
    Public Property movimientoscaja1 As EntityCollection(Of movimientoscaja)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of movimientoscaja)("gestionseltefenModel.movimientoscaja_movimientoscaja", "movimientoscaja1")
        End Get
        Set(value As EntityCollection(Of movimientoscaja))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of movimientoscaja)("gestionseltefenModel.movimientoscaja_movimientoscaja", "movimientoscaja1", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' Reference end of the same self-association, under role name "movimientoscaja", and
    ''' FechaCierre reads it. Setting it links this movement into the other movement's
    ''' movimientoscaja1 collection, because the RelationshipManager keeps both ends in step.
    ''' </summary>
    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("gestionseltefenModel", "movimientoscaja_movimientoscaja", "movimientoscaja")>
    Public Property movimientoscaja2 As movimientoscaja
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of movimientoscaja)("gestionseltefenModel.movimientoscaja_movimientoscaja", "movimientoscaja").Value
        End Get
        Set(value As movimientoscaja)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of movimientoscaja)("gestionseltefenModel.movimientoscaja_movimientoscaja", "movimientoscaja").Value = value
        End Set
    End Property

    ''' <summary>
    ''' Gives access to the EntityReference for the reference end of the self-association, for
    ''' example to load it explicitly. Like the other Reference setters, it ignores Nothing.
    ''' </summary>
    <BrowsableAttribute(False)>
    <DataMemberAttribute()>
    Public Property movimientoscaja2Reference As EntityReference(Of movimientoscaja)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of movimientoscaja)("gestionseltefenModel.movimientoscaja_movimientoscaja", "movimientoscaja")
        End Get
        Set(value As EntityReference(Of movimientoscaja))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of movimientoscaja)("gestionseltefenModel.movimientoscaja_movimientoscaja", "movimientoscaja", value)
            End If
        End Set
    End Property


End Class

''' <summary>
''' The integer codes stored in Tipo, which Clase and Descripcion switch on. There are no members
''' for 5 through 8, so those values fall into the Case Else branches.
''' </summary>
Public Enum TipoMovimientoEnum As Integer
    RECIBO_CLIENTE = 0
    FIANZA = 1
    RECIBO_PROVEEDOR = 2
    TRASPASO_CAJA = 3
    OTROS_GASTOS_O_INGRESOS = 4
    CIERRE_CAJA = 9
End Enum
