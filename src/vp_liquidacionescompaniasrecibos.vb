' Represents one record of the gestionseltefenModel type vp_liquidacionescompaniasrecibos as an
' Entity Framework EntityObject that an object context can materialise, track and serialise. The
' shared factory assigns the four non-nullable members that together form the composite key, and
' the nullable columns are filled afterwards through their properties. Each setter raises
' ReportPropertyChanging before writing its field and ReportPropertyChanged after it; only the key
' setters skip the write when the value is unchanged.
Option Strict On
Option Explicit On

Imports System
Imports System.Runtime.CompilerServices
Imports System.Runtime.Serialization

Imports System.Data.Entity.Core.Objects
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Data.Entity.Core.EntityClient

''' <summary>
''' The namespace and entity names in the EDM attribute must match the conceptual model exactly for
''' the context to map this class. Serializable permits binary serialization of the fields alongside
''' the data contract.
''' </summary>
<EdmEntityTypeAttribute(NamespaceName:="gestionseltefenModel", Name:="vp_liquidacionescompaniasrecibos")>
<Serializable()>
<DataContractAttribute(IsReference:=True)>
Public Class vp_liquidacionescompaniasrecibos
    Inherits EntityObject
    
    '''<summary>
    ''' Crear un nuevo objeto vp_liquidacionescompaniasrecibos.
    '''</summary>
    '''<param name="idRecibo">Valor inicial de la propiedad idRecibo.</param>
    '''<param name="fechaEfecto">Valor inicial de la propiedad FechaEfecto.</param>
    '''<param name="fechaVencimiento">Valor inicial de la propiedad FechaVencimiento.</param>
    '''<param name="fechaLiquidacionCia">Valor inicial de la propiedad FechaLiquidacionCia.</param>
    Public Shared Function Createvp_liquidacionescompaniasrecibos(idRecibo As Integer, fechaEfecto As Date, fechaVencimiento As Date, fechaLiquidacionCia As Date) As vp_liquidacionescompaniasrecibos
        ' Setters run in the order of the key members. Since a fresh instance already holds 0 and
        ' Date.MinValue, passing those defaults raises no notification but leaves the same stored
        ' values.
        Dim vp_liquidacionescompaniasrecibos As New vp_liquidacionescompaniasrecibos()
        vp_liquidacionescompaniasrecibos.idRecibo = idRecibo
        vp_liquidacionescompaniasrecibos.FechaEfecto = fechaEfecto
        vp_liquidacionescompaniasrecibos.FechaVencimiento = fechaVencimiento
        vp_liquidacionescompaniasrecibos.FechaLiquidacionCia = fechaLiquidacionCia
        ' The caller still has to attach or add the returned instance to a context before it is
        ' tracked; until then the notifications have no tracker to reach.
        Return vp_liquidacionescompaniasrecibos
    End Function

#Region "Propiedades primitivas"

    ''' <summary>
    ''' Key part together with FechaEfecto, FechaVencimiento and FechaLiquidacionCia, so idRecibo
    ''' alone is not unique. The same idRecibo can occur in several entities that differ in any of
    ''' the three dates.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property idRecibo() As Integer
        Get
            Return Me._idRecibo
        End Get
        Set(value As Integer)
            ' The guard keeps the assignment of an identical key silent, which avoids the
            ' framework's rejection of key edits on an entity it tracks as already saved.
            If Not Me._idRecibo = value Then
                Me.ReportPropertyChanging("idRecibo")
                Me._idRecibo = StructuralObject.SetValidValue(value, "idRecibo")
                ' Raised only after the field holds the new value, so listeners that read idRecibo
                ' see the update. It must pair with the earlier Changing call or the framework
                ' throws.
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
            ' Non-key setters have no equality guard, so writing the same value again still
            ' notifies and can leave the property flagged as modified.
            Me.ReportPropertyChanging("NumeroRecibo")
            ' Passing True marks the string as nullable, so Nothing is kept rather than rejected
            ' with a constraint error.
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
            ' A Nothing total is kept as Nothing and not converted to 0, so sums over these
            ' records must handle missing values.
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
            ' FechaBaja may be Nothing. There is no equality guard, so clearing an already empty
            ' date still raises both events.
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
            ' Compared at full Date precision, so a change of time alone, say from 00:00 to 12:00
            ' on one day, counts as a new key value.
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
            ' Stored exactly as supplied; no format check is applied beyond the nullability flag.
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
    ''' Fourth key part, and the single member that sets this class apart from the agent settlement
    ''' class. The factory sets it last.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property FechaLiquidacionCia() As Date
        Get
            Return Me._FechaLiquidacionCia
        End Get
        Set(value As Date)
            If Not Me._FechaLiquidacionCia = value Then
                Me.ReportPropertyChanging("FechaLiquidacionCia")
                Me._FechaLiquidacionCia = StructuralObject.SetValidValue(value, "FechaLiquidacionCia")
                Me.ReportPropertyChanged("FechaLiquidacionCia")
            End If
        End Set
    End Property
    ''' <summary>
    ''' Left at Date.MinValue if the object is created with New and this property is never assigned.
    ''' </summary>
    Private _FechaLiquidacionCia As Date

#End Region

End Class
