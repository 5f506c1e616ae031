' Carries one record of the gestionseltefenModel type vp_liquidacionescompaniasrecibos_devueltos
' as an Entity Framework EntityObject, for materialising, tracking and serialising through an
' object context. It shares the member layout of the two settlement classes above and differs only
' in its fourth key date, FechaLiquidacionDevueltoCia. The shared factory sets the four key
' members, and the nullable columns follow through their properties. Every setter reports the
' change both before and after writing its field.
Option Strict On
Option Explicit On

Imports System
Imports System.Runtime.CompilerServices
Imports System.Runtime.Serialization

Imports System.Data.Entity.Core.Objects
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Data.Entity.Core.EntityClient

''' <summary>
''' The Name in the EDM attribute carries the _devueltos suffix and must match the model type
''' exactly. IsReference:=True keeps shared references intact when the data contract serializer
''' writes object graphs.
''' </summary>
<EdmEntityTypeAttribute(NamespaceName:="gestionseltefenModel", Name:="vp_liquidacionescompaniasrecibos_devueltos")>
<Serializable()>
<DataContractAttribute(IsReference:=True)>
Public Class vp_liquidacionescompaniasrecibos_devueltos
    Inherits EntityObject
    
    '''<summary>
    ''' Crear un nuevo objeto vp_liquidacionescompaniasrecibos_devueltos.
    '''</summary>
    '''<param name="idRecibo">Valor inicial de la propiedad idRecibo.</param>
    '''<param name="fechaEfecto">Valor inicial de la propiedad FechaEfecto.</param>
    '''<param name="fechaVencimiento">Valor inicial de la propiedad FechaVencimiento.</param>
    '''<param name="fechaLiquidacionDevueltoCia">Valor inicial de la propiedad FechaLiquidacionDevueltoCia.</param>
    Public Shared Function Createvp_liquidacionescompaniasrecibos_devueltos(idRecibo As Integer, fechaEfecto As Date, fechaVencimiento As Date, fechaLiquidacionDevueltoCia As Date) As vp_liquidacionescompaniasrecibos_devueltos
        ' Assigning through the properties means each key value is validated and announced. A key
        ' already equal to the type default, such as idRecibo 0, is skipped by the guard yet ends
        ' up stored the same.
        Dim vp_liquidacionescompaniasrecibos_devueltos As New vp_liquidacionescompaniasrecibos_devueltos()
        vp_liquidacionescompaniasrecibos_devueltos.idRecibo = idRecibo
        vp_liquidacionescompaniasrecibos_devueltos.FechaEfecto = fechaEfecto
        vp_liquidacionescompaniasrecibos_devueltos.FechaVencimiento = fechaVencimiento
        vp_liquidacionescompaniasrecibos_devueltos.FechaLiquidacionDevueltoCia = fechaLiquidacionDevueltoCia
        ' Nullable members such as TotalRecibo and FechaBaja are Nothing in the returned object
        ' until the caller sets them.
        Return vp_liquidacionescompaniasrecibos_devueltos
    End Function

#Region "Propiedades primitivas"

    ''' <summary>
    ''' One of four key parts, with FechaEfecto, FechaVencimiento and FechaLiquidacionDevueltoCia.
    ''' Two records with equal idRecibo and dates but a different FechaLiquidacionDevueltoCia are
    ''' distinct entities.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property idRecibo() As Integer
        Get
            Return Me._idRecibo
        End Get
        Set(value As Integer)
            ' Only an actual change proceeds, since the framework refuses edits to key members of
            ' an entity it already tracks as persisted.
            If Not Me._idRecibo = value Then
                ' Order matters: Changing records the original value before the write, and Changed
                ' without a preceding Changing makes the framework throw.
                Me.ReportPropertyChanging("idRecibo")
                Me._idRecibo = StructuralObject.SetValidValue(value, "idRecibo")
                Me.ReportPropertyChanged("idRecibo")
            End If
        End Set
    End Property
    ''' <summary>
    ''' Backing field; writing it directly would skip the notifications that the change tracker
    ''' depends on.
    ''' </summary>
    Private _idRecibo As Integer

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property NumeroRecibo() As String
        Get
            Return Me._NumeroRecibo
        End Get
        Set(value As String)
            ' Unlike the key setters, this one always notifies, even when the same string is
            ' assigned, which can mark the entity modified.
            Me.ReportPropertyChanging("NumeroRecibo")
            ' True is the nullability flag, which lets Nothing through instead of raising a
            ' constraint error.
            Me._NumeroRecibo = StructuralObject.SetValidValue(value, True, "NumeroRecibo")
            Me.ReportPropertyChanged("NumeroRecibo")
        End Set
    End Property
    Private _NumeroRecibo As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property TotalRecibo() As System.Nullable(Of Double)
        Get
            Return Me._TotalRecibo
        End Get
        Set(value As System.Nullable(Of Double))
            Me.ReportPropertyChanging("TotalRecibo")
            ' There is no coercion to 0: a missing total remains Nothing, and any code that sums
            ' totals must treat it separately.
            Me._TotalRecibo = StructuralObject.SetValidValue(value, "TotalRecibo")
            Me.ReportPropertyChanged("TotalRecibo")
        End Set
    End Property
    Private _TotalRecibo As System.Nullable(Of Double)

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property CodigoRecibo() As String
        Get
            Return Me._CodigoRecibo
        End Get
        Set(value As String)
            Me.ReportPropertyChanging("CodigoRecibo")
            Me._CodigoRecibo = StructuralObject.SetValidValue(value, True, "CodigoRecibo")
            Me.ReportPropertyChanged("CodigoRecibo")
        End Set
    End Property
    Private _CodigoRecibo As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property FechaBaja() As System.Nullable(Of Date)
        Get
            Return Me._FechaBaja
        End Get
        Set(value As System.Nullable(Of Date))
            Me.ReportPropertyChanging("FechaBaja")
            ' Nothing is a valid FechaBaja. The key dates, in contrast, can never be Nothing and
            ' default to Date.MinValue.
            Me._FechaBaja = StructuralObject.SetValidValue(value, "FechaBaja")
            Me.ReportPropertyChanged("FechaBaja")
        End Set
    End Property
    Private _FechaBaja As System.Nullable(Of Date)

    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property FechaEfecto() As Date
        Get
            Return Me._FechaEfecto
        End Get
        Set(value As Date)
            If Not Me._FechaEfecto = value Then
                Me.ReportPropertyChanging("FechaEfecto")
                Me._FechaEfecto = StructuralObject.SetValidValue(value, "FechaEfecto")
                Me.ReportPropertyChanged("FechaEfecto")
            End If
        End Set
    End Property
    Private _FechaEfecto As Date

    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property FechaVencimiento() As Date
        Get
            Return Me._FechaVencimiento
        End Get
        Set(value As Date)
            ' Comparison is at tick level, so a FechaVencimiento that differs only in its time of
            ' day still counts as a change, and so as a different key.
            If Not Me._FechaVencimiento = value Then
                Me.ReportPropertyChanging("FechaVencimiento")
                Me._FechaVencimiento = StructuralObject.SetValidValue(value, "FechaVencimiento")
                Me.ReportPropertyChanged("FechaVencimiento")
            End If
        End Set
    End Property
    Private _FechaVencimiento As Date

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Tomador() As String
        Get
            Return Me._Tomador
        End Get
        Set(value As String)
            Me.ReportPropertyChanging("Tomador")
            Me._Tomador = StructuralObject.SetValidValue(value, True, "Tomador")
            Me.ReportPropertyChanged("Tomador")
        End Set
    End Property
    Private _Tomador As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property CIFTomador() As String
        Get
            Return Me._CIFTomador
        End Get
        Set(value As String)
            Me.ReportPropertyChanging("CIFTomador")
            Me._CIFTomador = StructuralObject.SetValidValue(value, True, "CIFTomador")
            Me.ReportPropertyChanged("CIFTomador")
        End Set
    End Property
    Private _CIFTomador As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property NumeroPoliza() As String
        Get
            Return Me._NumeroPoliza
        End Get
        Set(value As String)
            Me.ReportPropertyChanging("NumeroPoliza")
            ' NumeroPoliza is stored as given, with no validation beyond allowing Nothing.
            Me._NumeroPoliza = StructuralObject.SetValidValue(value, True, "NumeroPoliza")
            Me.ReportPropertyChanged("NumeroPoliza")
        End Set
    End Property
    Private _NumeroPoliza As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Matricula() As String
        Get
            Return Me._Matricula
        End Get
        Set(value As String)
            Me.ReportPropertyChanging("Matricula")
            Me._Matricula = StructuralObject.SetValidValue(value, True, "Matricula")
            Me.ReportPropertyChanged("Matricula")
        End Set
    End Property
    Private _Matricula As String

    ''' <summary>
    ''' Fourth key part, and the only member that sets this class apart from
    ''' vp_liquidacionescompaniasrecibos. The factory assigns it last.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property FechaLiquidacionDevueltoCia() As Date
        Get
            Return Me._FechaLiquidacionDevueltoCia
        End Get
        Set(value As Date)
            ' Same guard as the other key dates, so reassigning the current value raises neither
            ' notification.
            If Not Me._FechaLiquidacionDevueltoCia = value Then
                Me.ReportPropertyChanging("FechaLiquidacionDevueltoCia")
                Me._FechaLiquidacionDevueltoCia = StructuralObject.SetValidValue(value, "FechaLiquidacionDevueltoCia")
                Me.ReportPropertyChanged("FechaLiquidacionDevueltoCia")
            End If
        End Set
    End Property
    ''' <summary>
    ''' Holds Date.MinValue until assigned, and an instance built with New instead of the factory
    ''' keeps that value as its key part.
    ''' </summary>
    Private _FechaLiquidacionDevueltoCia As Date

#End Region

End Class
