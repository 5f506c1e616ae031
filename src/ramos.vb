' Maps one insurance line row to an Entity Framework EntityObject with an integer key, a code, a
' description and an optional family id, plus a computed label built from the code and
' description. The factory sets only the key, and the other columns are nullable and may stay
' unset. Each mapped setter runs the Changing hook, reports the change, stores the value through
' SetValidValue, reports again and then runs the Changed hook.
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization

''' <summary>
''' Entity for one insurance line.
''' </summary>
<EdmEntityTypeAttribute(NamespaceName:="gestionseltefenModel", Name:="ramos")>
<Serializable()>
<DataContractAttribute(IsReference:=True)>
Partial Public Class ramos
    Inherits EntityObject

#Region "Factory Method"

    ''' <summary>Sets the key and the columns that cannot be null.</summary>
    Public Shared Function Createramos(idRamo As Integer) As ramos
        Dim ramos As ramos = New ramos
        ramos.idRamo = idRamo
        Return ramos
    End Function

#End Region

#Region "Primitive Properties"

    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property idRamo() As Integer
        Get
            Return _idRamo
        End Get
        Set(value As Integer)
            ' Only the key setter skips equal values; the code, description and family setters
            ' report a change on every assignment.
            If (_idRamo <> value) Then
                OnidRamoChanging(value)
                ReportPropertyChanging("idRamo")
                _idRamo = StructuralObject.SetValidValue(value, "idRamo")
                ReportPropertyChanged("idRamo")
                OnidRamoChanged()
            End If
        End Set
    End Property
    ''' <summary>
    ''' Backing field for the key; it is 0 until set.
    ''' </summary>
    Private _idRamo As Integer
    Partial Private Sub OnidRamoChanging(value As Integer)
    End Sub
    Partial Private Sub OnidRamoChanged()
    End Sub

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Codigo() As String
        Get
            Return _Codigo
        End Get
        Set(value As String)
            OnCodigoChanging(value)
            ReportPropertyChanging("Codigo")
            ' isNullable True lets SetValidValue accept Nothing for the code.
            _Codigo = StructuralObject.SetValidValue(value, True, "Codigo")
            ReportPropertyChanged("Codigo")
            OnCodigoChanged()
        End Set
    End Property
    Private _Codigo As String
    Partial Private Sub OnCodigoChanging(value As String)
    End Sub
    Partial Private Sub OnCodigoChanged()
    End Sub

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Descripcion() As String
        Get
            Return _Descripcion
        End Get
        Set(value As String)
            OnDescripcionChanging(value)
            ReportPropertyChanging("Descripcion")
            _Descripcion = StructuralObject.SetValidValue(value, True, "Descripcion")
            ReportPropertyChanged("Descripcion")
            OnDescripcionChanged()
        End Set
    End Property
    Private _Descripcion As String
    Partial Private Sub OnDescripcionChanging(value As String)
    End Sub
    Partial Private Sub OnDescripcionChanged()
    End Sub

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property idFamilia() As Nullable(Of Integer)
        Get
            Return _idFamilia
        End Get
        Set(value As Nullable(Of Integer))
            OnidFamiliaChanging(value)
            ReportPropertyChanging("idFamilia")
            ' The family id is a nullable integer, so assigning Nothing clears it, and
            ' SetValidValue passes the value through as is.
            _idFamilia = StructuralObject.SetValidValue(value, "idFamilia")
            ReportPropertyChanged("idFamilia")
            OnidFamiliaChanged()
        End Set
    End Property
    Private _idFamilia As Nullable(Of Integer)
    Partial Private Sub OnidFamiliaChanging(value As Nullable(Of Integer))
    End Sub
    Partial Private Sub OnidFamiliaChanged()
    End Sub

#End Region

#Region "Propiedades calculadas"

    ''' <summary>Code and description, e.g. "AU - AUTOMÓVILES".</summary>
    Public ReadOnly Property CodigoYDescripcion As String
        Get
            ' Without EdmScalarPropertyAttribute or DataMemberAttribute, this property maps to no
            ' column and is left out of data-contract serialization. VB's & treats Nothing as
            ' empty, so it never throws: a missing code with description AUTOMÓVILES yields " -
            ' AUTOMÓVILES", and when both are missing the result is " - ".
            Return Codigo & " - " & Descripcion
        End Get
    End Property

#End Region

End Class
