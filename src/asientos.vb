' Maps one row of the asientos entity set onto an Entity Framework EntityObject, with its scalar
' columns and the collection of related apuntes. Each scalar setter runs the same sequence: a
' partial Changing hook, ReportPropertyChanging, storing the value through
' StructuralObject.SetValidValue, ReportPropertyChanged, and then the partial Changed hook, so the
' object context's change tracker records every edit. The apuntes collection is not kept in a
' field; it is fetched from the entity's RelationshipManager on each read, under the
' apuntes_asientos association.
Imports System.ComponentModel
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization
Imports System.Xml.Serialization

''' <summary>
''' Entity for one accounting entry of an exercise. Tipo tells opening, regularisation and closing
''' entries apart (see cAsientos.TipoAsientoEnum).
''' </summary>
<EdmEntityTypeAttribute(NamespaceName:="gestionseltefenModel", Name:="asientos")>
<Serializable()>
<DataContractAttribute(IsReference:=True)>
Partial Public Class asientos
    Inherits EntityObject

#Region "Factory Method"

    ''' <summary>Sets the key and the columns that cannot be null.</summary>
    Public Shared Function Createasientos(idAsiento As Integer, fecha As Date, idEjercicio As Integer, tipo As Integer) As asientos
        ' Only the four non-nullable columns are parameters, so idAsientoModelo stays Nothing. For
        ' example, Createasientos(5, someDate, 2, 1) gives idAsiento 5, idEjercicio 2 and Tipo 1.
        ' Because the key setter skips equal values, Createasientos(0, ...) raises no change
        ' notification for idAsiento, since the field already starts at 0.
        Dim asientos As asientos = New asientos
        asientos.idAsiento = idAsiento
        asientos.Fecha = fecha
        asientos.idEjercicio = idEjercicio
        asientos.Tipo = tipo
        Return asientos
    End Function

#End Region

#Region "Primitive Properties"

    ''' <summary>
    ''' The key setter is the only setter here that compares before assigning. Once the entity is
    ''' tracked, ReportPropertyChanging on a key property raises an error, so the guard lets code
    ''' assign the same key again without failing.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property idAsiento() As Integer
        Get
            Return _idAsiento
        End Get
        Set(value As Integer)
            If (_idAsiento <> value) Then
                OnidAsientoChanging(value)
                ReportPropertyChanging("idAsiento")
                _idAsiento = StructuralObject.SetValidValue(value, "idAsiento")
                ReportPropertyChanged("idAsiento")
                OnidAsientoChanged()
            End If
        End Set
    End Property
    Private _idAsiento As Integer
    Partial Private Sub OnidAsientoChanging(value As Integer)
    End Sub
    Partial Private Sub OnidAsientoChanged()
    End Sub

    ''' <summary>
    ''' Non-key setters have no equality check, so assigning the current value still runs both hooks
    ''' and both reports, and the tracker marks Fecha as modified.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property Fecha() As Date
        Get
            Return _Fecha
        End Get
        Set(value As Date)
            ' The partial hooks have empty declarations here. Another part of the class may give
            ' them a body; if none does, the calls to them are removed.
            OnFechaChanging(value)
            ReportPropertyChanging("Fecha")
            _Fecha = StructuralObject.SetValidValue(value, "Fecha")
            ReportPropertyChanged("Fecha")
            OnFechaChanged()
        End Set
    End Property
    Private _Fecha As Date
    Partial Private Sub OnFechaChanging(value As Date)
    End Sub
    Partial Private Sub OnFechaChanged()
    End Sub

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property idEjercicio() As Integer
        Get
            Return _idEjercicio
        End Get
        Set(value As Integer)
            OnidEjercicioChanging(value)
            ReportPropertyChanging("idEjercicio")
            _idEjercicio = StructuralObject.SetValidValue(value, "idEjercicio")
            ReportPropertyChanged("idEjercicio")
            OnidEjercicioChanged()
        End Set
    End Property
    Private _idEjercicio As Integer
    Partial Private Sub OnidEjercicioChanging(value As Integer)
    End Sub
    Partial Private Sub OnidEjercicioChanged()
    End Sub

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property Tipo() As Integer
        Get
            Return _Tipo
        End Get
        Set(value As Integer)
            OnTipoChanging(value)
            ReportPropertyChanging("Tipo")
            _Tipo = StructuralObject.SetValidValue(value, "Tipo")
            ReportPropertyChanged("Tipo")
            OnTipoChanged()
        End Set
    End Property
    Private _Tipo As Integer
    Partial Private Sub OnTipoChanging(value As Integer)
    End Sub
    Partial Private Sub OnTipoChanged()
    End Sub

    ''' <summary>
    ''' Nullable, so Nothing is a valid stored value and the factory never sets it.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property idAsientoModelo() As Nullable(Of Integer)
        Get
            Return _idAsientoModelo
        End Get
        Set(value As Nullable(Of Integer))
            OnidAsientoModeloChanging(value)
            ReportPropertyChanging("idAsientoModelo")
            _idAsientoModelo = StructuralObject.SetValidValue(value, "idAsientoModelo")
            ReportPropertyChanged("idAsientoModelo")
            OnidAsientoModeloChanged()
        End Set
    End Property
    Private _idAsientoModelo As Nullable(Of Integer)
    Partial Private Sub OnidAsientoModeloChanging(value As Nullable(Of Integer))
    End Sub
    Partial Private Sub OnidAsientoModeloChanged()
    End Sub

#End Region

#Region "Navigation Properties"

    ''' <summary>
    ''' XmlIgnore and SoapIgnore keep the collection out of XML and SOAP output, while DataMember
    ''' keeps it for data-contract serialization. IsReference on the class lets the
    ''' apuntes-to-asientos cycle be written once per object.
    ''' </summary>
    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("gestionseltefenModel", "apuntes_asientos", "apuntes")>
    Public Property apuntes() As EntityCollection(Of apuntes)
        Get
            ' Returns the live collection owned by the RelationshipManager. Adding to it or
            ' removing from it changes the association, not a copy.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of apuntes)("gestionseltefenModel.apuntes_asientos", "apuntes")
        End Get
        Set(value As EntityCollection(Of apuntes))
            ' A Nothing value is ignored, leaving the existing collection in place.
            ' InitializeRelatedCollection attaches a supplied collection, for example one built
            ' during deserialization, under the same association and role names used by the
            ' getter.
            If (value IsNot Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of apuntes)("gestionseltefenModel.apuntes_asientos", "apuntes", value)
            End If
        End Set
    End Property

#End Region

End Class
