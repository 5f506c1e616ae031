' Maps one remittance row to an Entity Framework EntityObject so an ObjectContext can track and
' save it. Createremesas builds an instance with its key. Each scalar setter then runs, in order,
' its partial Changing hook, the change report to the tracker, storage through SetValidValue, the
' completion report and the Changed hook. The partial hooks have no body here, so they do nothing
' unless another partial declaration supplies one. The asientos link is kept in no field; both
' navigation properties read and write it through the RelationshipManager under the
' remesas_asientos association.
Imports System.ComponentModel
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization
Imports System.Xml.Serialization

''' <summary>
''' Entity for one bank remittance and the accounting entry that books it.
''' </summary>
<EdmEntityTypeAttribute(NamespaceName:="gestionseltefenModel", Name:="remesas")>
<Serializable()>
<DataContractAttribute(IsReference:=True)>
Partial Public Class remesas
    Inherits EntityObject

#Region "Factory Method"

    ''' <summary>Sets the key and the columns that cannot be null.</summary>
    Public Shared Function Createremesas(idRemesa As Integer) As remesas
        ' A new instance starts with idRemesa 0, so Createremesas(0) reports no change while
        ' Createremesas(7) reports one. Fecha, idAsiento and idFichero stay Nothing until
        ' assigned.
        Dim remesas As remesas = New remesas
        remesas.idRemesa = idRemesa
        Return remesas
    End Function

#End Region

#Region "Primitive Properties"

    ''' <summary>
    ''' The key is the only column marked not nullable, which is why it is the one value the factory
    ''' takes.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property idRemesa() As Integer
        Get
            Return _idRemesa
        End Get
        Set(value As Integer)
            ' Only a different value gets through. Entity Framework rejects a key change on an
            ' attached entity, so reassigning the key it already holds reports nothing and avoids
            ' that error.
            If (_idRemesa <> value) Then
                OnidRemesaChanging(value)
                ReportPropertyChanging("idRemesa")
                _idRemesa = StructuralObject.SetValidValue(value, "idRemesa")
                ReportPropertyChanged("idRemesa")
                OnidRemesaChanged()
            End If
        End Set
    End Property
    Private _idRemesa As Integer
    Partial Private Sub OnidRemesaChanging(value As Integer)
    End Sub
    Partial Private Sub OnidRemesaChanged()
    End Sub

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Fecha() As Nullable(Of Date)
        Get
            Return _Fecha
        End Get
        Set(value As Nullable(Of Date))
            ' This setter has no equality check, so assigning the date already held still reports
            ' a change and marks the property modified.
            OnFechaChanging(value)
            ReportPropertyChanging("Fecha")
            ' Nothing is accepted and means the remittance has no date.
            _Fecha = StructuralObject.SetValidValue(value, "Fecha")
            ReportPropertyChanged("Fecha")
            OnFechaChanged()
        End Set
    End Property
    Private _Fecha As Nullable(Of Date)
    Partial Private Sub OnFechaChanging(value As Nullable(Of Date))
    End Sub
    Partial Private Sub OnFechaChanged()
    End Sub

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property idAsiento() As Nullable(Of Integer)
        Get
            Return _idAsiento
        End Get
        Set(value As Nullable(Of Integer))
            ' idAsiento and idFichero behave like Fecha. Nothing is allowed, and an unchanged
            ' value is still reported.
            OnidAsientoChanging(value)
            ReportPropertyChanging("idAsiento")
            _idAsiento = StructuralObject.SetValidValue(value, "idAsiento")
            ReportPropertyChanged("idAsiento")
            OnidAsientoChanged()
        End Set
    End Property
    Private _idAsiento As Nullable(Of Integer)
    Partial Private Sub OnidAsientoChanging(value As Nullable(Of Integer))
    End Sub
    Partial Private Sub OnidAsientoChanged()
    End Sub

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property idFichero() As Nullable(Of Integer)
        Get
            Return _idFichero
        End Get
        Set(value As Nullable(Of Integer))
            OnidFicheroChanging(value)
            ReportPropertyChanging("idFichero")
            _idFichero = StructuralObject.SetValidValue(value, "idFichero")
            ReportPropertyChanged("idFichero")
            OnidFicheroChanged()
        End Set
    End Property
    Private _idFichero As Nullable(Of Integer)
    Partial Private Sub OnidFicheroChanging(value As Nullable(Of Integer))
    End Sub
    Partial Private Sub OnidFicheroChanged()
    End Sub

#End Region

#Region "Navigation Properties"

    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("gestionseltefenModel", "remesas_asientos", "asientos")>
    Public Property asientos() As asientos
        Get
            ' Value is Nothing when no asientos entity is loaded or attached to this remittance.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of asientos)("gestionseltefenModel.remesas_asientos", "asientos").Value
        End Get
        Set(value As asientos)
            ' Assigning an entity replaces the related accounting entry, and assigning Nothing
            ' removes the link.
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of asientos)("gestionseltefenModel.remesas_asientos", "asientos").Value = value
        End Set
    End Property

    <BrowsableAttribute(False)>
    <DataMemberAttribute()>
    Public Property asientosReference() As EntityReference(Of asientos)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of asientos)("gestionseltefenModel.remesas_asientos", "asientos")
        End Get
        Set(value As EntityReference(Of asientos))
            ' A Nothing argument is skipped, so the current reference stays in place.
            If (value IsNot Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of asientos)("gestionseltefenModel.remesas_asientos", "asientos", value)
            End If
        End Set
    End Property

#End Region

End Class
