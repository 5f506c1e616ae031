' Represents one destinos row as an Entity Framework EntityObject, tied to a liquidacionesviajes
' entity both by the required idLiquidacionViaje column and by a navigation property.
' Createdestinos fills the key and that id, while Lugar and Concepto are optional strings left as
' Nothing. Each scalar setter runs hooks and change-tracker notifications around a SetValidValue
' store, with an equality guard on the key alone.
Imports System.ComponentModel
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization
Imports System.Xml.Serialization

<Serializable()>
<EdmEntityTypeAttribute(NamespaceName:="gestionseltefenModel", Name:="destinos")>
<DataContractAttribute(IsReference:=True)>
Public Class destinos
    Inherits EntityObject

    ''' <summary>
    ''' Example: Createdestinos(7, 3) gives idDestinos 7 and idLiquidacionViaje 3.
    ''' liquidacionesviajes still reads Nothing, because setting the id here does not attach a
    ''' related entity. Createdestinos(0, 3) fires no key notifications, since the field already
    ''' holds 0.
    ''' </summary>
    Public Shared Function Createdestinos(ByVal idDestinos As Integer, ByVal idLiquidacionViaje As Integer) As destinos
        Dim destinos As New destinos()
        destinos.idDestinos = idDestinos
        destinos.idLiquidacionViaje = idLiquidacionViaje
        Return destinos
    End Function

    ''' <summary>
    ''' The equality test keeps a same-value write from being reported as a key change, which the
    ''' tracker can reject on an attached entity.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false)>
    <DataMemberAttribute()>
    Public Property idDestinos() As Integer
        Get
            Return Me._idDestinos
        End Get
        Set
            If (Me._idDestinos <> value) Then
                Me.OnidDestinosChanging(value)
                Me.ReportPropertyChanging("idDestinos")
                Me._idDestinos = StructuralObject.SetValidValue(value, "idDestinos")
                Me.ReportPropertyChanged("idDestinos")
                Me.OnidDestinosChanged
            End If
        End Set
    End Property
    Private _idDestinos As Integer
    Partial Private Sub OnidDestinosChanging(ByVal value As Integer)
    End Sub
    Partial Private Sub OnidDestinosChanged()
    End Sub

    ''' <summary>
    ''' Required parent id. Unlike the key, it is rewritten and reported on every assignment, even
    ''' when the value is equal.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false)>
    <DataMemberAttribute()>
    Public Property idLiquidacionViaje() As Integer
        Get
            Return Me._idLiquidacionViaje
        End Get
        Set
            Me.OnidLiquidacionViajeChanging(value)
            Me.ReportPropertyChanging("idLiquidacionViaje")
            Me._idLiquidacionViaje = StructuralObject.SetValidValue(value, "idLiquidacionViaje")
            Me.ReportPropertyChanged("idLiquidacionViaje")
            Me.OnidLiquidacionViajeChanged
        End Set
    End Property
    Private _idLiquidacionViaje As Integer
    Partial Private Sub OnidLiquidacionViajeChanging(ByVal value As Integer)
    End Sub
    Partial Private Sub OnidLiquidacionViajeChanged()
    End Sub

    ''' <summary>
    ''' The True argument to SetValidValue lets Nothing through instead of raising a
    ''' ConstraintException. An empty string is also stored as given.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>
    <DataMemberAttribute()>
    Public Property Lugar() As String
        Get
            Return Me._Lugar
        End Get
        Set
            Me.OnLugarChanging(value)
            Me.ReportPropertyChanging("Lugar")
            Me._Lugar = StructuralObject.SetValidValue(value, true, "Lugar")
            Me.ReportPropertyChanged("Lugar")
            Me.OnLugarChanged
        End Set
    End Property
    Private _Lugar As String
    Partial Private Sub OnLugarChanging(ByVal value As String)
    End Sub
    Partial Private Sub OnLugarChanged()
    End Sub

    ''' <summary>
    ''' Concepto uses the same nullable-string handling as Lugar, with its own hooks and
    ''' notifications under the name "Concepto".
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>
    <DataMemberAttribute()>
    Public Property Concepto() As String
        Get
            Return Me._Concepto
        End Get
        Set
            Me.OnConceptoChanging(value)
            Me.ReportPropertyChanging("Concepto")
            Me._Concepto = StructuralObject.SetValidValue(value, true, "Concepto")
            Me.ReportPropertyChanged("Concepto")
            Me.OnConceptoChanged
        End Set
    End Property
    Private _Concepto As String
    Partial Private Sub OnConceptoChanging(ByVal value As String)
    End Sub
    Partial Private Sub OnConceptoChanged()
    End Sub

    ''' <summary>
    ''' The getter returns Nothing until a liquidacionesviajes entity is attached or loaded. The
    ''' setter routes through the RelationshipManager, using the association
    ''' "gestionseltefenModel.destinos_liquidacionesviajes" and the role "liquidacionesviajes",
    ''' which must match the model.
    ''' </summary>
    <XmlIgnoreAttribute(),  _
     SoapIgnoreAttribute(),  _
     DataMemberAttribute(),  _
     EdmRelationshipNavigationPropertyAttribute("gestionseltefenModel", "destinos_liquidacionesviajes", "liquidacionesviajes")>  _
    Public Property liquidacionesviajes() As bdGestionSeltefen.liquidacionesviajes
        Get
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of bdGestionSeltefen.liquidacionesviajes)("gestionseltefenModel.destinos_liquidacionesviajes", "liquidacionesviajes").Value
        End Get
        Set
            CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of bdGestionSeltefen.liquidacionesviajes)("gestionseltefenModel.destinos_liquidacionesviajes", "liquidacionesviajes").Value = value
        End Set
    End Property

    ''' <summary>
    ''' Exposes the EntityReference for Load or IsLoaded checks. Its setter serves deserialization
    ''' and skips Nothing, so an absent value leaves the current reference untouched.
    ''' </summary>
    <BrowsableAttribute(false),  _
     DataMemberAttribute()>  _
    Public Property liquidacionesviajesReference() As EntityReference(Of bdGestionSeltefen.liquidacionesviajes)
        Get
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of bdGestionSeltefen.liquidacionesviajes)("gestionseltefenModel.destinos_liquidacionesviajes", "liquidacionesviajes")
        End Get
        Set
            If (Not (value) Is Nothing) Then
                CType(Me,IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of bdGestionSeltefen.liquidacionesviajes)("gestionseltefenModel.destinos_liquidacionesviajes", "liquidacionesviajes", value)
            End If
        End Set
    End Property
End Class
