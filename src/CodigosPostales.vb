' Maps a postal-code row for Entity Framework as an EntityObject keyed by idCodigoPostal. Each
' scalar setter brackets its assignment with ReportPropertyChanging and ReportPropertyChanged so
' the object context records edits. The municipios navigation resolves through the cp_municipios
' relationship held by the RelationshipManager. NombreMunicipio builds display text from
' DescripcionAdicional and the related municipality's Nombre, so that municipality must be loaded
' or assigned before the property is read.
Imports System.ComponentModel
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization
Imports System.Xml.Serialization

<EdmEntityTypeAttribute(NamespaceName:="gestionseltefenModel", Name:="codigospostales"), Serializable(), DataContract(IsReference:=True)> _
Public Class codigospostales
    Inherits EntityObject

    Private _idCodigoPostal As Integer
    Private _CodigoPostal As String
    Private _CodigoMunicipio As String
    Private _DescripcionAdicional As String

    #Region "Creación de cadena con municipios"
    ''' <summary>
    ''' Has no EdmScalarProperty or DataMember, so it is neither stored nor sent in data contracts.
    ''' With DescripcionAdicional "Centro" and a municipality named "Alba" it returns "Centro
    ''' (Alba)". With Nothing or an empty description it returns just "Alba". Both branches
    ''' dereference municipios, so a NullReferenceException results when the relation is absent.
    ''' </summary>
    Public ReadOnly Property NombreMunicipio As String
        Get
            If Not DescripcionAdicional Is Nothing AndAlso DescripcionAdicional <> "" Then
                Return DescripcionAdicional & " (" & municipios.Nombre & ")"
            Else
                Return municipios.Nombre
            End If
        End Get
    End Property
    #End Region

    ''' <summary>
    ''' Sets the key and both required strings. Passing Nothing for either string fails in its
    ''' setter. DescripcionAdicional stays Nothing, which its mapping allows.
    ''' </summary>
    Public Shared Function Createcodigospostales(ByVal idCodigoPostal As Integer, ByVal codigoPostal As String, ByVal codigoMunicipio As String) As codigospostales
        Dim entidad As codigospostales = New codigospostales()
        entidad.idCodigoPostal = idCodigoPostal
        entidad.CodigoPostal = codigoPostal
        entidad.CodigoMunicipio = codigoMunicipio
        Return entidad
    End Function

    <EdmScalarProperty(EntityKeyProperty:=True, IsNullable:=False), DataMember()> _
    Public Property idCodigoPostal() As Integer
        Get
            Return _idCodigoPostal
        End Get
        Set(ByVal value As Integer)
            ' Only the key setter skips equal values, so reassigning the current id raises no
            ' change notifications.
            If (_idCodigoPostal <> value) Then
                ReportPropertyChanging("idCodigoPostal")
                _idCodigoPostal = StructuralObject.SetValidValue(value, "idCodigoPostal")
                ReportPropertyChanged("idCodigoPostal")
            End If
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False), DataMember()> _
    Public Property CodigoPostal() As String
        Get
            Return _CodigoPostal
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("CodigoPostal")
            ' The False argument marks the value as required: SetValidValue throws a
            ' ConstraintException for Nothing, matching IsNullable:=False.
            _CodigoPostal = StructuralObject.SetValidValue(value, False, "CodigoPostal")
            ReportPropertyChanged("CodigoPostal")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False), DataMember()> _
    Public Property CodigoMunicipio() As String
        Get
            Return _CodigoMunicipio
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("CodigoMunicipio")
            ' Same rule as CodigoPostal: an empty string passes, and only Nothing is rejected.
            _CodigoMunicipio = StructuralObject.SetValidValue(value, False, "CodigoMunicipio")
            ReportPropertyChanged("CodigoMunicipio")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), DataMember()> _
    Public Property DescripcionAdicional() As String
        Get
            Return _DescripcionAdicional
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("DescripcionAdicional")
            ' True lets Nothing through. NombreMunicipio treats Nothing and "" alike.
            _DescripcionAdicional = StructuralObject.SetValidValue(value, True, "DescripcionAdicional")
            ReportPropertyChanged("DescripcionAdicional")
        End Set
    End Property

    <XmlIgnore(), SoapIgnore(), DataMember(), EdmRelationshipNavigationProperty("gestionseltefenModel", "cp_municipios", "municipios")> _
    Public Property municipios() As municipios
        Get
            ' The relationship and role strings must match the gestionseltefenModel metadata
            ' exactly. Value is Nothing until the related municipality is loaded or assigned.
            Return DirectCast(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of municipios)("gestionseltefenModel.cp_municipios", "municipios").Value
        End Get
        Set(ByVal value As municipios)
            ' Assigning Nothing clears the link to the municipality.
            DirectCast(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of municipios)("gestionseltefenModel.cp_municipios", "municipios").Value = value
        End Set
    End Property

    ''' <summary>
    ''' Exposes the EntityReference itself, for example to call Load or check IsLoaded before
    ''' reading NombreMunicipio. The setter ignores Nothing and passes any other reference to
    ''' InitializeRelatedReference, so a reference restored by the DataContract serializer is
    ''' attached to this entity.
    ''' </summary>
    <Browsable(False), DataMember()> _
    Public Property municipiosReference() As EntityReference(Of municipios)
        Get
            Return DirectCast(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of municipios)("gestionseltefenModel.cp_municipios", "municipios")
        End Get
        Set(ByVal value As EntityReference(Of municipios))
            If (Not value Is Nothing) Then
                DirectCast(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of municipios)("gestionseltefenModel.cp_municipios", "municipios", value)
            End If
        End Set
    End Property

End Class
