' Declares a persisted entity whose scalar columns live in private fields. Each column is exposed
' through a property that brackets every store with ReportPropertyChanging and
' ReportPropertyChanged, so the EntityObject change tracker sees each edit. Values pass through
' StructuralObject.SetValidValue, which enforces the non-nullable rules declared in the
' EdmScalarProperty attributes. The shared factory builds a detached instance by routing every
' argument through those setters. Related rows are not held in fields: the destinos collection and
' the enumeraciones and usuarios references are fetched from the RelationshipManager by
' association name on each access.
Imports System.ComponentModel
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization
Imports System.Xml.Serialization

<Serializable()>
<EdmEntityTypeAttribute(NamespaceName:="gestionseltefenModel", Name:="liquidacionesviajes")>
<DataContractAttribute(IsReference:=True)>
Partial Public Class liquidacionesviajes
    Inherits EntityObject

    ''' <summary>
    ''' Backing stores for the mapped columns; assign them only through the properties, since
    ''' writing a field directly skips the change notifications and the tracker would not record the
    ''' edit.
    ''' </summary>
    Private _idLiquidacionesViajes As Integer
    Private _idUsuario As Integer
    Private _ConCargoA As Integer
    Private _FechaIntroduccion As DateTime
    Private _FechaSalida As DateTime
    Private _FechaLlegada As DateTime
    Private _ImporteDieta As Double
    Private _GastosKilometros As Double
    Private _OtrosGastos As Double
    Private _Anticipo As Double
    Private _TotalJustificado As Double
    Private _Informe As String

    ''' <summary>
    ''' Sets every value through the public setters, so a new instance raises notifications just as
    ''' edits would; all twelve columns are parameters because each is mapped with
    ''' IsNullable:=False.
    ''' </summary>
    Public Shared Function Createliquidacionesviajes(idLiquidacionesViajes As Integer, idUsuario As Integer, conCargoA As Integer, fechaIntroduccion As DateTime, fechaSalida As DateTime, fechaLlegada As DateTime, importeDieta As Double, gastosKilometros As Double, otrosGastos As Double, anticipo As Double, totalJustificado As Double, informe As String) As liquidacionesviajes
        Dim liquidacion As New liquidacionesviajes
        liquidacion.idLiquidacionesViajes = idLiquidacionesViajes
        liquidacion.idUsuario = idUsuario
        liquidacion.ConCargoA = conCargoA
        liquidacion.FechaIntroduccion = fechaIntroduccion
        liquidacion.FechaSalida = fechaSalida
        liquidacion.FechaLlegada = fechaLlegada
        liquidacion.ImporteDieta = importeDieta
        liquidacion.GastosKilometros = gastosKilometros
        liquidacion.OtrosGastos = otrosGastos
        liquidacion.Anticipo = anticipo
        liquidacion.TotalJustificado = totalJustificado
        liquidacion.Informe = informe
        Return liquidacion
    End Function

    ''' <summary>
    ''' Entity key; EntityKeyProperty:=True makes the framework identify the row by this value.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property idLiquidacionesViajes() As Integer
        Get
            Return _idLiquidacionesViajes
        End Get
        Set(value As Integer)
            ' Only this setter compares before reporting, so assigning the current value does
            ' nothing; this matters because Entity Framework rejects changing the key of an entity
            ' already attached to a context.
            If _idLiquidacionesViajes <> value Then
                ReportPropertyChanging("idLiquidacionesViajes")
                _idLiquidacionesViajes = StructuralObject.SetValidValue(value, "idLiquidacionesViajes")
                ReportPropertyChanged("idLiquidacionesViajes")
            End If
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property idUsuario() As Integer
        Get
            Return _idUsuario
        End Get
        Set(value As Integer)
            ' Unlike the key, there is no equality check: assigning the same value still reports a
            ' change, which can mark the column modified on a tracked entity.
            ReportPropertyChanging("idUsuario")
            _idUsuario = StructuralObject.SetValidValue(value, "idUsuario")
            ReportPropertyChanged("idUsuario")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property ConCargoA() As Integer
        Get
            Return _ConCargoA
        End Get
        Set(value As Integer)
            ReportPropertyChanging("ConCargoA")
            _ConCargoA = StructuralObject.SetValidValue(value, "ConCargoA")
            ReportPropertyChanged("ConCargoA")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property FechaIntroduccion() As DateTime
        Get
            Return _FechaIntroduccion
        End Get
        Set(value As DateTime)
            ReportPropertyChanging("FechaIntroduccion")
            _FechaIntroduccion = StructuralObject.SetValidValue(value, "FechaIntroduccion")
            ReportPropertyChanged("FechaIntroduccion")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property FechaSalida() As DateTime
        Get
            Return _FechaSalida
        End Get
        Set(value As DateTime)
            ' The setter does not compare FechaSalida with FechaLlegada or FechaIntroduccion; any
            ' ordering between the dates is left to callers.
            ReportPropertyChanging("FechaSalida")
            _FechaSalida = StructuralObject.SetValidValue(value, "FechaSalida")
            ReportPropertyChanged("FechaSalida")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property FechaLlegada() As DateTime
        Get
            Return _FechaLlegada
        End Get
        Set(value As DateTime)
            ReportPropertyChanging("FechaLlegada")
            _FechaLlegada = StructuralObject.SetValidValue(value, "FechaLlegada")
            ReportPropertyChanged("FechaLlegada")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property ImporteDieta() As Double
        Get
            Return _ImporteDieta
        End Get
        Set(value As Double)
            ReportPropertyChanging("ImporteDieta")
            ' Amounts are stored as Double without rounding; only Diferencia in the Custom partial
            ' rounds, to two decimals.
            _ImporteDieta = StructuralObject.SetValidValue(value, "ImporteDieta")
            ReportPropertyChanged("ImporteDieta")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property GastosKilometros() As Double
        Get
            Return _GastosKilometros
        End Get
        Set(value As Double)
            ReportPropertyChanging("GastosKilometros")
            _GastosKilometros = StructuralObject.SetValidValue(value, "GastosKilometros")
            ReportPropertyChanged("GastosKilometros")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property OtrosGastos() As Double
        Get
            Return _OtrosGastos
        End Get
        Set(value As Double)
            ReportPropertyChanging("OtrosGastos")
            _OtrosGastos = StructuralObject.SetValidValue(value, "OtrosGastos")
            ReportPropertyChanged("OtrosGastos")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property Anticipo() As Double
        Get
            Return _Anticipo
        End Get
        Set(value As Double)
            ReportPropertyChanging("Anticipo")
            ' Anticipo and TotalJustificado feed Diferencia, yet only the name of the stored
            ' column is reported here, not the computed property.
            _Anticipo = StructuralObject.SetValidValue(value, "Anticipo")
            ReportPropertyChanged("Anticipo")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property TotalJustificado() As Double
        Get
            Return _TotalJustificado
        End Get
        Set(value As Double)
            ReportPropertyChanging("TotalJustificado")
            _TotalJustificado = StructuralObject.SetValidValue(value, "TotalJustificado")
            ReportPropertyChanged("TotalJustificado")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property Informe() As String
        Get
            Return _Informe
        End Get
        Set(value As String)
            ReportPropertyChanging("Informe")
            ' The False argument marks the string non-nullable, so SetValidValue throws a
            ' ConstraintException when given Nothing.
            _Informe = StructuralObject.SetValidValue(value, False, "Informe")
            ReportPropertyChanged("Informe")
        End Set
    End Property

    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("gestionseltefenModel", "destinos_liquidacionesviajes", "destinos")>
    Public Property destinos() As EntityCollection(Of destinos)
        Get
            ' Returns the collection owned by the relationship manager for this association, so
            ' adding or removing destinos through it changes the association itself.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of destinos)("gestionseltefenModel.destinos_liquidacionesviajes", "destinos")
        End Get
        Set(value As EntityCollection(Of destinos))
            ' A Nothing assignment is ignored, so the collection cannot be detached by setting it
            ' to Nothing; a non-null value is attached through InitializeRelatedCollection, as
            ' happens when a serialized graph is rebuilt.
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of destinos)("gestionseltefenModel.destinos_liquidacionesviajes", "destinos", value)
            End If
        End Set
    End Property

    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("gestionseltefenModel", "liquidacionesviajes_concargoa", "enumeraciones")>
    Public Property enumeraciones() As enumeraciones
        Get
            ' Reads Value of the reference; whether it holds the related row depends on it having
            ' been loaded, for example by Include or by calling Load on enumeracionesReference.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of enumeraciones)("gestionseltefenModel.liquidacionesviajes_concargoa", "enumeraciones").Value
        End Get
        Set(value As enumeraciones)
            ' Assigning Value replaces the single related enumeraciones row in the association;
            ' assigning Nothing removes the link.
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of enumeraciones)("gestionseltefenModel.liquidacionesviajes_concargoa", "enumeraciones").Value = value
        End Set
    End Property

    ''' <summary>
    ''' Exposes the EntityReference itself, for Load, IsLoaded or EntityKey; Browsable False keeps
    ''' it out of designer property grids.
    ''' </summary>
    <BrowsableAttribute(False)>
    <DataMemberAttribute()>
    Public Property enumeracionesReference() As EntityReference(Of enumeraciones)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of enumeraciones)("gestionseltefenModel.liquidacionesviajes_concargoa", "enumeraciones")
        End Get
        Set(value As EntityReference(Of enumeraciones))
            ' Same guard as the collection setter: Nothing is ignored, and other values are passed
            ' to InitializeRelatedReference.
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of enumeraciones)("gestionseltefenModel.liquidacionesviajes_concargoa", "enumeraciones", value)
            End If
        End Set
    End Property

    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("gestionseltefenModel", "liquidacionesviajes_usuarios", "usuarios")>
    Public Property usuarios() As usuarios
        Get
            ' Same read pattern as enumeraciones, over the liquidacionesviajes_usuarios
            ' association.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of usuarios)("gestionseltefenModel.liquidacionesviajes_usuarios", "usuarios").Value
        End Get
        Set(value As usuarios)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of usuarios)("gestionseltefenModel.liquidacionesviajes_usuarios", "usuarios").Value = value
        End Set
    End Property

    <BrowsableAttribute(False)>
    <DataMemberAttribute()>
    Public Property usuariosReference() As EntityReference(Of usuarios)
        Get
            ' Call Load on this reference to fetch the usuarios row explicitly before reading
            ' usuarios.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of usuarios)("gestionseltefenModel.liquidacionesviajes_usuarios", "usuarios")
        End Get
        Set(value As EntityReference(Of usuarios))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of usuarios)("gestionseltefenModel.liquidacionesviajes_usuarios", "usuarios", value)
            End If
        End Set
    End Property

End Class
