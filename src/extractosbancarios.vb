' Defines an Entity Framework entity object for the "extractosbancarios" type of
' gestionseltefenModel. Code builds an instance through the shared factory, which fills the seven
' non-nullable scalar columns. Each scalar setter wraps its store between ReportPropertyChanging
' and ReportPropertyChanged so the attached context's change tracker sees the edit. The class
' keeps no fields for its relationships. The navigation properties pass named relationship ends to
' the RelationshipManager, which holds one cajas, one usuarios and a collection of
' movimientosbancarios for the instance.
Option Strict On
Option Explicit On


<Global.System.Serializable(),  _
 Global.System.Data.Entity.Core.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName:="gestionseltefenModel", Name:="extractosbancarios"),  _
 Global.System.Runtime.Serialization.DataContractAttribute(IsReference:=true)>  _
Public Class extractosbancarios
    Inherits Global.System.Data.Entity.Core.Objects.DataClasses.EntityObject
    
    #Region "Factory Method"
    
    '''<summary>
    '''Create a new extractosbancarios object.
    '''</summary>
    '''<param name="idExtracto">Initial value of the idExtracto property.</param>
    '''<param name="idCaja">Initial value of the idCaja property.</param>
    '''<param name="fechaInicial">Initial value of the FechaInicial property.</param>
    '''<param name="fechaFinal">Initial value of the FechaFinal property.</param>
    '''<param name="saldoAnterior">Initial value of the SaldoAnterior property.</param>
    '''<param name="fechaLectura">Initial value of the FechaLectura property.</param>
    '''<param name="idUsuario">Initial value of the idUsuario property.</param>
    Public Overloads Shared Function Createextractosbancarios(ByVal idExtracto As Global.System.Int32, ByVal idCaja As Global.System.Int32, ByVal fechaInicial As Global.System.DateTime, ByVal fechaFinal As Global.System.DateTime, ByVal saldoAnterior As Global.System.Single, ByVal fechaLectura As Global.System.DateTime, ByVal idUsuario As Global.System.Int32) As extractosbancarios
        ' Values are assigned through the public properties rather than the backing fields, so
        ' every assignment runs the change-reporting setters. The cajas, usuarios and
        ' movimientosbancarios links are not set here and must be filled afterwards by the caller.
        Dim extractosbancarios As New extractosbancarios()
        extractosbancarios.idExtracto = idExtracto
        extractosbancarios.idCaja = idCaja
        extractosbancarios.FechaInicial = fechaInicial
        extractosbancarios.FechaFinal = fechaFinal
        extractosbancarios.SaldoAnterior = saldoAnterior
        extractosbancarios.FechaLectura = fechaLectura
        extractosbancarios.idUsuario = idUsuario
        Return extractosbancarios
    End Function
    
    #End Region
    
    #Region "Primitive Properties"
    
    ''' <summary>
    ''' idExtracto is the only property marked EntityKeyProperty:=true, so it identifies the row for
    ''' the context.
    ''' </summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false), _
     Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property idExtracto() As Global.System.Int32
        Get
            Return Me._idExtracto
        End Get
        Set
            ' Only this setter compares before reporting. Assigning the value the key already
            ' holds, such as the 0 of a fresh instance, returns without raising either
            ' notification or touching the field.
            If (Me._idExtracto <> value) Then
                Me.ReportPropertyChanging("idExtracto")
                ' SetValidValue receives the property name alongside the value so that a
                ' validation failure can name the member. Its result, not the raw argument, is
                ' what gets stored.
                Me._idExtracto = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "idExtracto")
                Me.ReportPropertyChanged("idExtracto")
            End If
        End Set
    End Property
    Private _idExtracto As Global.System.Int32
    
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false), _
     Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property idCaja() As Global.System.Int32
        Get
            Return Me._idCaja
        End Get
        Set
            ' Unlike the key, this setter always reports, even when the new value equals the old
            ' one. Setting idCaja only changes this column; it does not touch cajasReference, and
            ' the cajas setter does not write idCaja.
            Me.ReportPropertyChanging("idCaja")
            Me._idCaja = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "idCaja")
            Me.ReportPropertyChanged("idCaja")
        End Set
    End Property
    Private _idCaja As Global.System.Int32
    
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false), _
     Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property FechaInicial() As Global.System.DateTime
        Get
            Return Me._FechaInicial
        End Get
        Set
            ' Nothing here checks FechaInicial against FechaFinal, so an end date earlier than the
            ' start date is accepted as given.
            Me.ReportPropertyChanging("FechaInicial")
            Me._FechaInicial = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "FechaInicial")
            Me.ReportPropertyChanged("FechaInicial")
        End Set
    End Property
    Private _FechaInicial As Global.System.DateTime
    
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false), _
     Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property FechaFinal() As Global.System.DateTime
        Get
            Return Me._FechaFinal
        End Get
        Set
            Me.ReportPropertyChanging("FechaFinal")
            Me._FechaFinal = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "FechaFinal")
            Me.ReportPropertyChanged("FechaFinal")
        End Set
    End Property
    Private _FechaFinal As Global.System.DateTime
    
    ''' <summary>
    ''' SaldoAnterior is a 32-bit Single, which carries about seven significant digits. Near a
    ''' million the spacing between representable values is 0.125, so for example 1234567.89 is
    ''' stored as 1234567.875.
    ''' </summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false), _
     Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property SaldoAnterior() As Global.System.Single
        Get
            Return Me._SaldoAnterior
        End Get
        Set
            Me.ReportPropertyChanging("SaldoAnterior")
            Me._SaldoAnterior = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "SaldoAnterior")
            Me.ReportPropertyChanged("SaldoAnterior")
        End Set
    End Property
    Private _SaldoAnterior As Global.System.Single
    
    ''' <summary>
    ''' FechaLectura follows the same unconditional report, store, report sequence as the other
    ''' dates.
    ''' </summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false), _
     Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property FechaLectura() As Global.System.DateTime
        Get
            Return Me._FechaLectura
        End Get
        Set
            Me.ReportPropertyChanging("FechaLectura")
            Me._FechaLectura = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "FechaLectura")
            Me.ReportPropertyChanged("FechaLectura")
        End Set
    End Property
    Private _FechaLectura As Global.System.DateTime
    
    ''' <summary>
    ''' idUsuario is a plain column kept apart from the usuarios navigation property below. Neither
    ''' one updates the other in this class.
    ''' </summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false), _
     Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property idUsuario() As Global.System.Int32
        Get
            Return Me._idUsuario
        End Get
        Set
            Me.ReportPropertyChanging("idUsuario")
            Me._idUsuario = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "idUsuario")
            Me.ReportPropertyChanged("idUsuario")
        End Set
    End Property
    Private _idUsuario As Global.System.Int32
    
    #End Region
    
    #Region "Navigation Properties"
    
    <Global.System.Xml.Serialization.XmlIgnoreAttribute(),  _
     Global.System.Xml.Serialization.SoapIgnoreAttribute(),  _
     Global.System.Runtime.Serialization.DataMemberAttribute(),  _
     Global.System.Data.Entity.Core.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("gestionseltefenModel", "extracto_cajas", "cajas")>  _
    Public Property cajas() As cajas
        Get
            ' The getter reads Value from the EntityReference for the extracto_cajas relationship.
            ' The result is Nothing when no related cajas has been set or loaded into the context.
            Return CType(Me,Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of cajas)("gestionseltefenModel.extracto_cajas", "cajas").Value
        End Get
        Set
            ' Assigning through Value lets the RelationshipManager record the link on both ends.
            ' Assigning Nothing clears the reference.
            CType(Me,Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of cajas)("gestionseltefenModel.extracto_cajas", "cajas").Value = value
        End Set
    End Property
    
    ''' <summary>
    ''' cajasReference exposes the EntityReference object itself, giving callers access to the
    ''' reference rather than only the related cajas. BrowsableAttribute(false) keeps it out of
    ''' designer property grids.
    ''' </summary>
    <Global.System.ComponentModel.BrowsableAttribute(false),  _
     Global.System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property cajasReference() As Global.System.Data.Entity.Core.Objects.DataClasses.EntityReference(Of cajas)
        Get
            Return CType(Me,Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of cajas)("gestionseltefenModel.extracto_cajas", "cajas")
        End Get
        Set
            ' A Nothing value is ignored and the current reference stays in place. A non-null
            ' reference is handed to InitializeRelatedReference, which attaches that reference
            ' object to this entity's relationship.
            If (Not (value) Is Nothing) Then
                CType(Me,Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of cajas)("gestionseltefenModel.extracto_cajas", "cajas", value)
            End If
        End Set
    End Property
    
    <Global.System.Xml.Serialization.XmlIgnoreAttribute(),  _
     Global.System.Xml.Serialization.SoapIgnoreAttribute(),  _
     Global.System.Runtime.Serialization.DataMemberAttribute(),  _
     Global.System.Data.Entity.Core.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("gestionseltefenModel", "extracto_usuarios", "usuarios")>  _
    Public Property usuarios() As usuarios
        Get
            ' The getter uses the same pattern as cajas, but with the extracto_usuarios
            ' relationship and the usuarios end.
            Return CType(Me,Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of usuarios)("gestionseltefenModel.extracto_usuarios", "usuarios").Value
        End Get
        Set
            ' Setting Nothing here removes the usuarios link. The idUsuario column is left
            ' unchanged.
            CType(Me,Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of usuarios)("gestionseltefenModel.extracto_usuarios", "usuarios").Value = value
        End Set
    End Property
    
    <Global.System.ComponentModel.BrowsableAttribute(false),  _
     Global.System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property usuariosReference() As Global.System.Data.Entity.Core.Objects.DataClasses.EntityReference(Of usuarios)
        Get
            ' Returns the EntityReference for the usuarios end, using the same relationship name
            ' as the usuarios property.
            Return CType(Me,Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of usuarios)("gestionseltefenModel.extracto_usuarios", "usuarios")
        End Get
        Set
            ' Nothing is skipped, so a missing incoming value never clears the existing usuarios
            ' reference.
            If (Not (value) Is Nothing) Then
                CType(Me,Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of usuarios)("gestionseltefenModel.extracto_usuarios", "usuarios", value)
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' This is the many side of movimientosbancarios_extractosbancarios: one extracto holds any
    ''' number of movimientosbancarios.
    ''' </summary>
    <Global.System.Xml.Serialization.XmlIgnoreAttribute(),  _
     Global.System.Xml.Serialization.SoapIgnoreAttribute(),  _
     Global.System.Runtime.Serialization.DataMemberAttribute(),  _
     Global.System.Data.Entity.Core.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("gestionseltefenModel", "movimientosbancarios_extractosbancarios", "movimientosbancarios")>  _
    Public Property movimientosbancarios() As Global.System.Data.Entity.Core.Objects.DataClasses.EntityCollection(Of movimientosbancarios)
        Get
            ' The getter returns the manager's EntityCollection for this relationship. Callers add
            ' and remove movimientos on that collection rather than replacing it.
            Return CType(Me,Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of movimientosbancarios)("gestionseltefenModel.movimientosbancarios_extractosbancarios", "movimientosbancarios")
        End Get
        Set
            ' The collection can only be set to a non-null value. That value goes to
            ' InitializeRelatedCollection, and Nothing leaves the current collection untouched.
            If (Not (value) Is Nothing) Then
                CType(Me,Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of movimientosbancarios)("gestionseltefenModel.movimientosbancarios_extractosbancarios", "movimientosbancarios", value)
            End If
        End Set
    End Property
    
    #End Region
    
End Class
