' Represents one payment row for an insurer as an Entity Framework EntityObject. Scalar properties
' back the mapped columns, navigation properties reach related rows through the
' RelationshipManager, and a few read-only totals are computed on demand. Each scalar setter wraps
' the store in ReportPropertyChanging and ReportPropertyChanged so that the object context tracks
' the edit. ImportePago is derived from two stored columns, while ImporteCobros and
' ImporteDesCobros are summed from the loaded liquidacionescompanias lines, and nothing here ties
' the two sides together. Nothing is cached, so every total is recomputed on each read.
Imports System.ComponentModel
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization
Imports System.Xml.Serialization

''' <summary>
''' Entity Framework object for a payment to one insurer (idCia). The two stored amounts make up
''' ImportePago, while cobros and descobros are computed from the related liquidacionescompanias
''' lines.
''' </summary>
<Serializable()>
<EdmEntityTypeAttribute(NamespaceName:="gestionseltefenModel", Name:="pagosliquidacionescias")>
<DataContractAttribute(IsReference:=True)>
Public Class pagosliquidacionescias
    Inherits EntityObject

#Region "Referencia a las clases auxiliares"

#End Region

#Region "Propiedades calculadas"

    ''' <summary>
    ''' Not mapped, and the setters of its two inputs do not raise its change notification; call
    ''' ActualizaImportePago after changing either. Example: 1250.45 plus a regularization of
    ''' -50.2 gives 1200.25.
    ''' </summary>
    Public ReadOnly Property ImportePago As Double
        Get
            ' AwayFromZero sends an exact half outward rather than to the even cent. For example,
            ' 100.125 plus 0 gives 100.13, and -100.125 gives -100.13, where the default
            ' Math.Round would give 100.12. Sums that are not exact in binary can fall on either
            ' side of a half.
            Return Math.Round(Me.ImporteLiquidaciones + Me.ImporteRegularizacion, 2, MidpointRounding.AwayFromZero)
        End Get
    End Property

    ''' <summary>
    ''' Nothing forces ImporteLiquidaciones to match the lines. It is a stored column, while this
    ''' total is summed from the collection on each read, so the two can differ after lines are
    ''' added or removed.
    ''' </summary>
    Public ReadOnly Property ImporteCobros As Double
        Get
            ' Every line whose type code is not TIPLIQ.DESCOBRO counts as a collection, so any
            ' new type code lands here. Only lines present in the collection are summed, and
            ' each line's enumeraciones is read, so both must be loaded. An empty collection
            ' gives 0.
            Return Math.Round(Me.liquidacionescompanias.Where(Function(x) x.enumeraciones.Codigo <> "TIPLIQ.DESCOBRO").Sum(Function(x) x.Importe), 2, MidpointRounding.AwayFromZero)
        End Get
    End Property

    ''' <summary>
    ''' Reading ImporteCobros and then this property walks the collection twice. A line added
    ''' between the two reads is counted in only one of them.
    ''' </summary>
    Public ReadOnly Property ImporteDesCobros As Double
        Get
            ' Complement of ImporteCobros: together they cover every line. Each is rounded on
            ' its own, so their sum can differ by a cent from the rounded total of all lines;
            ' for example, 0.005 and 0.005 give 0.01 each. Amounts keep their stored sign.
            Return Math.Round(Me.liquidacionescompanias.Where(Function(x) x.enumeraciones.Codigo = "TIPLIQ.DESCOBRO").Sum(Function(x) x.Importe), 2, MidpointRounding.AwayFromZero)
        End Get
    End Property

#End Region

#Region "Metodos"

    ''' <summary>
    ''' ImportePago has no setter, so nothing else raises its change notification. This raises
    ''' it without marking any column as modified.
    ''' </summary>
    Public Sub ActualizaImportePago()
        ' OnPropertyChanged reaches only PropertyChanged subscribers such as data bindings, which
        ' re-read the getter and get the fresh sum. ImporteCobros and ImporteDesCobros get no
        ' notification from anywhere in this class.
        Me.OnPropertyChanged("ImportePago")
    End Sub

#End Region

#Region "Factory Method"

    ''' <summary>
    ''' Fills only the non-nullable columns. FechaPago, idFicheroSEPA, idAsiento, idCorreo and
    ''' DescripcionRegularizacion stay empty.
    ''' </summary>
    Public Shared Function Createpagosliquidacionescias(idPago As Integer, fechaCreacion As DateTime, idCia As Integer, importeLiquidaciones As Double, importeRegularizacion As Double) As pagosliquidacionescias
        ' The new object belongs to no context yet, so the setter calls below raise their events
        ' without recording anything in a change tracker.
        Dim pagosliquidacionescias As pagosliquidacionescias = New pagosliquidacionescias
        ' The key setter compares before storing, so passing 0, the field's default, raises no
        ' events. Every other assignment here raises them.
        pagosliquidacionescias.idPago = idPago
        pagosliquidacionescias.FechaCreacion = fechaCreacion
        pagosliquidacionescias.idCia = idCia
        pagosliquidacionescias.ImporteLiquidaciones = importeLiquidaciones
        pagosliquidacionescias.ImporteRegularizacion = importeRegularizacion
        Return pagosliquidacionescias
    End Function

#End Region

#Region "Primitive Properties"

    ''' <summary>
    ''' These backing fields are written only through the setters below. On a new object the
    ''' non-nullable fields start at 0 or DateTime.MinValue, and the Nullable ones start at Nothing
    ''' until assigned.
    ''' </summary>
    Private _idPago As Integer
    Private _FechaCreacion As DateTime
    Private _idCia As Integer
    Private _FechaPago As Nullable(Of DateTime)
    Private _idFicheroSEPA As Nullable(Of Integer)
    Private _idAsiento As Nullable(Of Integer)
    Private _idCorreo As Nullable(Of Integer)
    Private _ImporteLiquidaciones As Double
    Private _ImporteRegularizacion As Double
    Private _DescripcionRegularizacion As String

    ''' <summary>
    ''' idPago alone forms the entity key, so the context identifies this object by its value.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property idPago() As Integer
        Get
            Return _idPago
        End Get
        Set(value As Integer)
            ' Reassigning the same key raises no change events. The other setters always raise
            ' them, even for an unchanged value.
            If (_idPago <> value) Then
                ' Changing must come before the store so that the tracker can keep the old value,
                ' and Changed after it records the new one. Reversing the order would lose the
                ' original value.
                ReportPropertyChanging("idPago")
                _idPago = StructuralObject.SetValidValue(value, "idPago")
                ReportPropertyChanged("idPago")
            End If
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property FechaCreacion() As DateTime
        Get
            Return _FechaCreacion
        End Get
        Set(value As DateTime)
            ReportPropertyChanging("FechaCreacion")
            _FechaCreacion = StructuralObject.SetValidValue(value, "FechaCreacion")
            ReportPropertyChanged("FechaCreacion")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property idCia() As Integer
        Get
            Return _idCia
        End Get
        Set(value As Integer)
            ReportPropertyChanging("idCia")
            _idCia = StructuralObject.SetValidValue(value, "idCia")
            ReportPropertyChanged("idCia")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property FechaPago() As Nullable(Of DateTime)
        Get
            Return _FechaPago
        End Get
        Set(value As Nullable(Of DateTime))
            ReportPropertyChanging("FechaPago")
            ' Nullable values pass through unchanged, Nothing included, so assigning Nothing
            ' clears the column.
            _FechaPago = StructuralObject.SetValidValue(value, "FechaPago")
            ReportPropertyChanged("FechaPago")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property idFicheroSEPA() As Nullable(Of Integer)
        Get
            Return _idFicheroSEPA
        End Get
        Set(value As Nullable(Of Integer))
            ReportPropertyChanging("idFicheroSEPA")
            _idFicheroSEPA = StructuralObject.SetValidValue(value, "idFicheroSEPA")
            ReportPropertyChanged("idFicheroSEPA")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property idAsiento() As Nullable(Of Integer)
        Get
            Return _idAsiento
        End Get
        Set(value As Nullable(Of Integer))
            ReportPropertyChanging("idAsiento")
            _idAsiento = StructuralObject.SetValidValue(value, "idAsiento")
            ReportPropertyChanged("idAsiento")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property idCorreo() As Nullable(Of Integer)
        Get
            Return _idCorreo
        End Get
        Set(value As Nullable(Of Integer))
            ReportPropertyChanging("idCorreo")
            _idCorreo = StructuralObject.SetValidValue(value, "idCorreo")
            ReportPropertyChanged("idCorreo")
        End Set
    End Property

    ''' <summary>
    ''' Stored unrounded; rounding to cents happens only in ImportePago.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property ImporteLiquidaciones() As Double
        Get
            Return _ImporteLiquidaciones
        End Get
        Set(value As Double)
            ReportPropertyChanging("ImporteLiquidaciones")
            ' Any Double is accepted, including negatives. Nothing here checks the sign or the
            ' number of decimals.
            _ImporteLiquidaciones = StructuralObject.SetValidValue(value, "ImporteLiquidaciones")
            ReportPropertyChanged("ImporteLiquidaciones")
        End Set
    End Property

    ''' <summary>
    ''' Added to ImporteLiquidaciones in ImportePago, so a negative value reduces the payment.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property ImporteRegularizacion() As Double
        Get
            Return _ImporteRegularizacion
        End Get
        Set(value As Double)
            ReportPropertyChanging("ImporteRegularizacion")
            _ImporteRegularizacion = StructuralObject.SetValidValue(value, "ImporteRegularizacion")
            ReportPropertyChanged("ImporteRegularizacion")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property DescripcionRegularizacion() As String
        Get
            Return _DescripcionRegularizacion
        End Get
        Set(value As String)
            ' Unlike the other columns, this is a reference type, so the nullability flag passed
            ' below decides whether Nothing is allowed.
            ReportPropertyChanging("DescripcionRegularizacion")
            ' True lets this column be set to Nothing.
            _DescripcionRegularizacion = StructuralObject.SetValidValue(value, True, "DescripcionRegularizacion")
            ReportPropertyChanged("DescripcionRegularizacion")
        End Set
    End Property

#End Region

#Region "Navigation Properties"

    ''' <summary>
    ''' XmlIgnore and SoapIgnore keep the related entity out of XML and SOAP output, while
    ''' DataMember keeps it in DataContract output. IsReference on the class lets graphs with
    ''' back-references serialize without looping.
    ''' </summary>
    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("gestionseltefenModel", "pagosliquidacionescias_asientos", "asientos")>
    Public Property asientos() As asientos
        Get
            ' Yields Nothing when no asientos is attached or loaded.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of asientos)("gestionseltefenModel.pagosliquidacionescias_asientos", "asientos").Value
        End Get
        Set(value As asientos)
            ' Assigning an entity sets the relationship and assigning Nothing removes it. The
            ' change goes to the RelationshipManager, not through a scalar setter, so no
            ' ReportPropertyChanging runs here.
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of asientos)("gestionseltefenModel.pagosliquidacionescias_asientos", "asientos").Value = value
        End Set
    End Property

    <BrowsableAttribute(False)>
    <DataMemberAttribute()>
    Public Property asientosReference() As EntityReference(Of asientos)
        Get
            ' The returned EntityReference offers Load and IsLoaded, so callers can fetch the
            ' related asientos explicitly before reading the asientos property.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of asientos)("gestionseltefenModel.pagosliquidacionescias_asientos", "asientos")
        End Get
        Set(value As EntityReference(Of asientos))
            ' Assigning Nothing is ignored and the existing reference stays. The other
            ' Reference properties below behave the same way.
            If (value IsNot Nothing) Then
                ' InitializeRelatedReference installs a reference object built elsewhere, such as
                ' one produced by deserialization, in place of the one the manager would create.
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of asientos)("gestionseltefenModel.pagosliquidacionescias_asientos", "asientos", value)
            End If
        End Set
    End Property

    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("gestionseltefenModel", "pagosliquidacionescias_cias", "companias")>
    Public Property companias() As companias
        Get
            ' The relationship and role names are matched as strings at run time and must match
            ' the model exactly. Here the relationship name ends in cias while the role is
            ' companias.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of companias)("gestionseltefenModel.pagosliquidacionescias_cias", "companias").Value
        End Get
        Set(value As companias)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of companias)("gestionseltefenModel.pagosliquidacionescias_cias", "companias").Value = value
        End Set
    End Property

    <BrowsableAttribute(False)>
    <DataMemberAttribute()>
    Public Property companiasReference() As EntityReference(Of companias)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of companias)("gestionseltefenModel.pagosliquidacionescias_cias", "companias")
        End Get
        Set(value As EntityReference(Of companias))
            If (value IsNot Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of companias)("gestionseltefenModel.pagosliquidacionescias_cias", "companias", value)
            End If
        End Set
    End Property

    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("gestionseltefenModel", "pagosliquidacionescias_correos", "correos")>
    Public Property correos() As correos
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of correos)("gestionseltefenModel.pagosliquidacionescias_correos", "correos").Value
        End Get
        Set(value As correos)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of correos)("gestionseltefenModel.pagosliquidacionescias_correos", "correos").Value = value
        End Set
    End Property

    <BrowsableAttribute(False)>
    <DataMemberAttribute()>
    Public Property correosReference() As EntityReference(Of correos)
        Get
            ' Each call asks the RelationshipManager for the reference by the same names, so
            ' correos and correosReference work on one relationship end.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of correos)("gestionseltefenModel.pagosliquidacionescias_correos", "correos")
        End Get
        Set(value As EntityReference(Of correos))
            If (value IsNot Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of correos)("gestionseltefenModel.pagosliquidacionescias_correos", "correos", value)
            End If
        End Set
    End Property

    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("gestionseltefenModel", "pagosliquidacionescias_ficheros", "ficheros")>
    Public Property ficheros() As ficheros
        Get
            ' Assigning a ficheros changes only the relationship. idFicheroSEPA is a separate
            ' scalar, and this code copies nothing from one to the other.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of ficheros)("gestionseltefenModel.pagosliquidacionescias_ficheros", "ficheros").Value
        End Get
        Set(value As ficheros)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of ficheros)("gestionseltefenModel.pagosliquidacionescias_ficheros", "ficheros").Value = value
        End Set
    End Property

    <BrowsableAttribute(False)>
    <DataMemberAttribute()>
    Public Property ficherosReference() As EntityReference(Of ficheros)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of ficheros)("gestionseltefenModel.pagosliquidacionescias_ficheros", "ficheros")
        End Get
        Set(value As EntityReference(Of ficheros))
            If (value IsNot Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of ficheros)("gestionseltefenModel.pagosliquidacionescias_ficheros", "ficheros", value)
            End If
        End Set
    End Property

    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("gestionseltefenModel", "liquidacionescompanias_pagosliquidacionescia", "liquidacionescompanias")>
    Public Property liquidacionescompanias() As EntityCollection(Of liquidacionescompanias)
        Get
            ' The computed totals read this collection, so they reflect only the lines loaded
            ' or added here.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of liquidacionescompanias)("gestionseltefenModel.liquidacionescompanias_pagosliquidacionescia", "liquidacionescompanias")
        End Get
        Set(value As EntityCollection(Of liquidacionescompanias))
            ' Assigning Nothing is ignored and keeps the current collection.
            If (value IsNot Nothing) Then
                ' This path is for supplying a whole collection, such as after deserialization.
                ' Lines are otherwise added or removed through the EntityCollection that the
                ' getter returns.
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of liquidacionescompanias)("gestionseltefenModel.liquidacionescompanias_pagosliquidacionescia", "liquidacionescompanias", value)
            End If
        End Set
    End Property

#End Region

End Class
