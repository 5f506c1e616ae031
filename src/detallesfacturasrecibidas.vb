' Maps one invoice line of the gestionseltefenModel model onto an Entity Framework EntityObject.
' It holds change-tracked scalar members and a single navigation to its parent facturasrecibidas.
' Each scalar setter wraps the store in ReportPropertyChanging and ReportPropertyChanged, so the
' object context records the edit and bound views are notified. The companion partial class reads
' Cantidad, Precio and Observaciones to derive Importe and Descripcion. The parent is reached
' through the association detallesfacturasrecibidas_facturasrecibidas, whose other end is the
' detallesfacturasrecibidas collection on facturasrecibidas, so the two sides stay in step.
Imports System.ComponentModel
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization
Imports System.Xml.Serialization

'''<summary>
''' No Metadata Documentation available.
''' </summary>
<EdmEntityTypeAttribute(NamespaceName:="gestionseltefenModel", Name:="detallesfacturasrecibidas")>
<Serializable()>
<DataContractAttribute(IsReference:=True)>
Partial Public Class detallesfacturasrecibidas
    Inherits EntityObject
    '''<summary>
    ''' Create a new detallesfacturasrecibidas object.
    '''</summary>
    '''<param name="idDetalle">Initial value of the idDetalle property.</param>
    '''<param name="idFactura">Initial value of the idFactura property.</param>
    '''<param name="cantidad">Initial value of the Cantidad property.</param>
    '''<param name="precio">Initial value of the Precio property.</param>
    '''<param name="porcentajeIVA">Initial value of the PorcentajeIVA property.</param>
    Public Shared Function Createdetallesfacturasrecibidas(ByVal idDetalle As Integer, ByVal idFactura As Integer, ByVal cantidad As Double, ByVal precio As Double, ByVal porcentajeIVA As Double) As detallesfacturasrecibidas
        ' Builds a line with every non-nullable member supplied through the property setters, so
        ' each value passes SetValidValue. Observaciones stays Nothing and no parent entity is
        ' attached.
        Dim detallesfacturasrecibidas As New detallesfacturasrecibidas()
        detallesfacturasrecibidas.idDetalle = idDetalle
        detallesfacturasrecibidas.idFactura = idFactura
        detallesfacturasrecibidas.Cantidad = cantidad
        detallesfacturasrecibidas.Precio = precio
        detallesfacturasrecibidas.PorcentajeIVA = porcentajeIVA
        Return detallesfacturasrecibidas
    End Function
    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property idDetalle() As Integer
        Get
            Return Me._idDetalle
        End Get
        Set(ByVal value As Integer)
            ' Only a real change of key is reported. Repeating the current value skips the
            ' changing/changed pair, which matters because the object context rejects key edits on
            ' an entity it already tracks.
            If (Me._idDetalle <> value) Then
                Me.ReportPropertyChanging("idDetalle")
                ' For value types SetValidValue hands the value back unchanged.
                Me._idDetalle = StructuralObject.SetValidValue(value, "idDetalle")
                Me.ReportPropertyChanged("idDetalle")
            End If
        End Set
    End Property
    Private _idDetalle As Integer
    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property idFactura() As Integer
        Get
            Return Me._idFactura
        End Get
        Set(ByVal value As Integer)
            ' Unlike the key, this setter and the other scalar setters in this class raise both
            ' notifications even when the new value equals the old one.
            Me.ReportPropertyChanging("idFactura")
            Me._idFactura = StructuralObject.SetValidValue(value, "idFactura")
            Me.ReportPropertyChanged("idFactura")
        End Set
    End Property
    Private _idFactura As Integer
    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property Cantidad() As Double
        Get
            Return Me._Cantidad
        End Get
        Set(ByVal value As Double)
            Me.ReportPropertyChanging("Cantidad")
            Me._Cantidad = StructuralObject.SetValidValue(value, "Cantidad")
            ' Importe in the companion class depends on Cantidad but gets no notification from
            ' this setter; RefrescaImporte raises it.
            Me.ReportPropertyChanged("Cantidad")
        End Set
    End Property
    Private _Cantidad As Double
    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property Precio() As Double
        Get
            Return Me._Precio
        End Get
        Set(ByVal value As Double)
            Me.ReportPropertyChanging("Precio")
            Me._Precio = StructuralObject.SetValidValue(value, "Precio")
            Me.ReportPropertyChanged("Precio")
        End Set
    End Property
    Private _Precio As Double
    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property PorcentajeIVA() As Double
        Get
            Return Me._PorcentajeIVA
        End Get
        Set(ByVal value As Double)
            Me.ReportPropertyChanging("PorcentajeIVA")
            Me._PorcentajeIVA = StructuralObject.SetValidValue(value, "PorcentajeIVA")
            Me.ReportPropertyChanged("PorcentajeIVA")
        End Set
    End Property
    Private _PorcentajeIVA As Double
    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Observaciones() As String
        Get
            Return Me._Observaciones
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("Observaciones")
            ' The True argument declares the column nullable, so Nothing is accepted. With False,
            ' as NumeroFactura on the invoice uses, SetValidValue throws for Nothing.
            Me._Observaciones = StructuralObject.SetValidValue(value, True, "Observaciones")
            Me.ReportPropertyChanged("Observaciones")
        End Set
    End Property
    Private _Observaciones As String
    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <XmlIgnoreAttribute(), SoapIgnoreAttribute(), DataMemberAttribute(), EdmRelationshipNavigationPropertyAttribute("gestionseltefenModel", "detallesfacturasrecibidas_facturasrecibidas", "facturasrecibidas")>
    Public Property facturasrecibidas() As facturasrecibidas
        Get
            ' Reads the parent through the association's reference end; Value may be Nothing when
            ' no parent is related or loaded.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of facturasrecibidas)("gestionseltefenModel.detallesfacturasrecibidas_facturasrecibidas", "facturasrecibidas").Value
        End Get
        Set(ByVal value As facturasrecibidas)
            ' Assigning Value relates this line to the given invoice, which also places it in that
            ' invoice's detallesfacturasrecibidas collection. Assigning Nothing removes the
            ' relationship.
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of facturasrecibidas)("gestionseltefenModel.detallesfacturasrecibidas_facturasrecibidas", "facturasrecibidas").Value = value
        End Set
    End Property
    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <BrowsableAttribute(False), DataMemberAttribute()>
    Public Property facturasrecibidasReference() As EntityReference(Of facturasrecibidas)
        Get
            ' Exposes the EntityReference itself, for loading the parent explicitly or reading its
            ' EntityKey without materialising the invoice.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of facturasrecibidas)("gestionseltefenModel.detallesfacturasrecibidas_facturasrecibidas", "facturasrecibidas")
        End Get
        Set(ByVal value As EntityReference(Of facturasrecibidas))
            ' Only a non-Nothing reference is installed. InitializeRelatedReference expects a
            ' fresh reference such as one produced by deserialization, and throws if the entity is
            ' already attached to a context or the reference is already initialized.
            If (Not (value) Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of facturasrecibidas)("gestionseltefenModel.detallesfacturasrecibidas_facturasrecibidas", "facturasrecibidas", value)
            End If
        End Set
    End Property
End Class
