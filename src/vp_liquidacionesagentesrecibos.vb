' Maps one record of the gestionseltefenModel type vp_liquidacionesagentesrecibos onto an Entity
' Framework EntityObject, so that an object context can materialise, track and serialise it. The
' shared factory fills the four non-nullable members, which together form the composite entity
' key. The nullable columns are set afterwards through their properties. Each setter wraps its
' field write between ReportPropertyChanging and ReportPropertyChanged so the change tracker sees
' the old and new values; key setters add an equality guard and the others do not.
Option Strict On
Option Explicit On

Imports System
Imports System.Runtime.CompilerServices
Imports System.Runtime.Serialization

Imports System.Data.Entity.Core.Objects
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Data.Entity.Core.EntityClient

''' <summary>
''' The EDM attribute binds the class to its conceptual type by namespace and name, so both strings
''' must match the model. IsReference:=True makes the data contract serializer write a shared
''' instance once and refer back to it afterwards.
''' </summary>
<EdmEntityTypeAttribute(NamespaceName:="gestionseltefenModel", Name:="vp_liquidacionesagentesrecibos")>
<Serializable()>
<DataContractAttribute(IsReference:=True)>
Public Class vp_liquidacionesagentesrecibos
    Inherits EntityObject
    
    '''<summary>
    ''' Crear un nuevo objeto vp_liquidacionesagentesrecibos.
    '''</summary>
    '''<param name="idRecibo">Valor inicial de la propiedad idRecibo.</param>
    '''<param name="fechaEfecto">Valor inicial de la propiedad FechaEfecto.</param>
    '''<param name="fechaVencimiento">Valor inicial de la propiedad FechaVencimiento.</param>
    '''<param name="fechaLiquidacionAgente">Valor inicial de la propiedad FechaLiquidacionAgente.</param>
    Public Shared Function Createvp_liquidacionesagentesrecibos(idRecibo As Integer, fechaEfecto As Date, fechaVencimiento As Date, fechaLiquidacionAgente As Date) As vp_liquidacionesagentesrecibos
        ' The factory goes through the public setters rather than the fields, so each key value
        ' passes SetValidValue and raises change events. On a fresh instance the fields start at 0
        ' and Date.MinValue, so an idRecibo of 0 meets the equality guard and raises no event, and
        ' the field stays 0 anyway.
        Dim vp_liquidacionesagentesrecibos As New vp_liquidacionesagentesrecibos()
        vp_liquidacionesagentesrecibos.idRecibo = idRecibo
        vp_liquidacionesagentesrecibos.FechaEfecto = fechaEfecto
        vp_liquidacionesagentesrecibos.FechaVencimiento = fechaVencimiento
        vp_liquidacionesagentesrecibos.FechaLiquidacionAgente = fechaLiquidacionAgente
        ' Every nullable column, from NumeroRecibo to Matricula, is still Nothing here. The new
        ' object belongs to no context until the caller attaches or adds it.
        Return vp_liquidacionesagentesrecibos
    End Function

#Region "Propiedades primitivas"

    ''' <summary>
    ''' First of four key parts, with FechaEfecto, FechaVencimiento and FechaLiquidacionAgente.
    ''' Identity is the combination, so two rows that share idRecibo 10 but hold different
    ''' FechaLiquidacionAgente values are separate entities.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property idRecibo() As Integer
        Get
            Return Me._idRecibo
        End Get
        Set(value As Integer)
            ' Reassigning the same key value is silent. Only a real change reaches
            ' ReportPropertyChanging, where the framework rejects edits to key members of an
            ' entity it already tracks as saved.
            If Not Me._idRecibo = value Then
                ' Must run before the field is written so the tracker can record the original
                ' value. A ReportPropertyChanged call with no preceding Changing call makes the
                ' framework throw.
                Me.ReportPropertyChanging("idRecibo")
                Me._idRecibo = StructuralObject.SetValidValue(value, "idRecibo")
                Me.ReportPropertyChanged("idRecibo")
            End If
        End Set
    End Property
    Private _idRecibo As Integer

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property NumeroRecibo() As String
        Get
            Return Me._NumeroRecibo
        End Get
        Set(value As String)
            ' Non-key setters have no equality check, so assigning the same text again still
            ' raises both notifications and can flag the property as modified.
            Me.ReportPropertyChanging("NumeroRecibo")
            ' The True argument declares the column nullable, so Nothing is accepted and stored
            ' instead of failing validation.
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
            ' Nothing means no total is recorded, which is distinct from 0.0. The Nullable(Of
            ' Double) overload needs no nullability flag.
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
            ' Date equality compares down to the tick, so midnight and noon of the same day count
            ' as different values here, and therefore as different keys.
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
    ''' Fourth key part, and the only member in which this class differs from the company settlement
    ''' classes. The factory receives it as its last argument.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property FechaLiquidacionAgente() As Date
        Get
            Return Me._FechaLiquidacionAgente
        End Get
        Set(value As Date)
            If Not Me._FechaLiquidacionAgente = value Then
                Me.ReportPropertyChanging("FechaLiquidacionAgente")
                Me._FechaLiquidacionAgente = StructuralObject.SetValidValue(value, "FechaLiquidacionAgente")
                Me.ReportPropertyChanged("FechaLiquidacionAgente")
            End If
        End Set
    End Property
    ''' <summary>
    ''' Holds Date.MinValue until assigned, and a record built with New rather than the factory
    ''' keeps that value as its key part.
    ''' </summary>
    Private _FechaLiquidacionAgente As Date

#End Region

End Class
