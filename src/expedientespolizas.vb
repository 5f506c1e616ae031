' Models one record of the expedientespolizas entity set in gestionseltefenModel as an Entity
' Framework EntityObject. It holds an integer key, a required integer idPoliza, a nullable
' timestamp and type id, three nullable string values, two nullable Double values and a third
' value held as a string, plus single-valued links to enumeraciones and polizassg. The shared
' factory fills the two non-nullable integers on a detached instance, and the rest is set through
' properties. Every scalar setter reports the change before and after writing its field, and only
' the key setter skips this when the value is unchanged. Each link property and its Reference twin
' share one EntityReference per relationship.
Option Strict Off

Imports System
Imports System.ComponentModel
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization
Imports System.Xml.Serialization


''' <summary>
''' The EDM attribute name must match the model's entity type for materialization. IsReference:=true
''' lets DataContract serialization write a shared or cyclic related entity once and refer back to
''' it afterwards.
''' </summary>
<Serializable(),  _
 EdmEntityTypeAttribute(NamespaceName:="gestionseltefenModel", Name:="expedientespolizas"),  _
 DataContract(IsReference:=true)>  _
Public Class expedientespolizas
    Inherits EntityObject
    
    #Region "Factory Method"
    
    ''' <summary>
    ''' Crear un nuevo objeto expedientespolizas.
    ''' </summary>
    ''' <param name="idExpedientePoliza">Valor inicial de la propiedad idExpedientePoliza.</param>
    ''' <param name="idPoliza">Valor inicial de la propiedad idPoliza.</param>
    Public Shared Function Createexpedientespolizas(ByVal idExpedientePoliza As Integer, ByVal idPoliza As Integer) As expedientespolizas
        ' The instance starts detached with every field at its default, so idPoliza is 0 and all
        ' nullable values are empty until they are assigned.
        Dim expedientespolizas As New expedientespolizas()
        expedientespolizas.idExpedientePoliza = idExpedientePoliza
        ' idPoliza is the only other non-nullable scalar, so the factory takes it alongside the
        ' key. For example, Createexpedientespolizas(3, 42) yields key 3 and idPoliza 42. Both
        ' notifications are raised for idPoliza even if 0 is passed, because this setter has no
        ' equality guard.
        expedientespolizas.idPoliza = idPoliza
        Return expedientespolizas
    End Function

    #End Region

    #Region "Propiedades primitivas"
    
    ''' <summary>
    ''' No se ha documentado ninguna propiedad instance en este momento.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property idExpedientePoliza As Integer
        Get
            Return Me._idExpedientePoliza
        End Get
        Set
            ' Changing the key of an entity already tracked by a context is rejected when the
            ' change is reported, so this guard makes reassigning the same key, such as 3 over 3,
            ' a silent no-op.
            If (Me._idExpedientePoliza <> value) Then
                Me.ReportPropertyChanging("idExpedientePoliza")
                Me._idExpedientePoliza = StructuralObject.SetValidValue(value, "idExpedientePoliza")
                Me.ReportPropertyChanged("idExpedientePoliza")
            End If
        End Set
    End Property
    Private _idExpedientePoliza As Integer
    
    ''' <summary>
    ''' No se ha documentado ninguna propiedad instance en este momento.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property FechaHora As System.Nullable(Of Date)
        Get
            Return Me._FechaHora
        End Get
        Set
            ' There is no equality check, so writing the same timestamp again still notifies the
            ' change tracker.
            Me.ReportPropertyChanging("FechaHora")
            Me._FechaHora = StructuralObject.SetValidValue(value, "FechaHora")
            Me.ReportPropertyChanged("FechaHora")
        End Set
    End Property
    Private _FechaHora As System.Nullable(Of Date)
    
    ''' <summary>
    ''' No se ha documentado ninguna propiedad instance en este momento.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property idTipo As System.Nullable(Of Integer)
        Get
            Return Me._idTipo
        End Get
        Set
            Me.ReportPropertyChanging("idTipo")
            ' As with FechaHora, Nothing is stored as an empty Nullable(Of Integer), and the value
            ' is not validated here.
            Me._idTipo = StructuralObject.SetValidValue(value, "idTipo")
            Me.ReportPropertyChanged("idTipo")
        End Set
    End Property
    Private _idTipo As System.Nullable(Of Integer)
    
    ''' <summary>
    ''' No se ha documentado ninguna propiedad instance en este momento.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property Valor1Alfabetico As String
        Get
            Return Me._Valor1Alfabetico
        End Get
        Set
            Me.ReportPropertyChanging("Valor1Alfabetico")
            ' True allows Nothing, in line with IsNullable:=true. Strings of any length, including
            ' empty ones, are stored as given, since SetValidValue only checks for Nothing.
            Me._Valor1Alfabetico = StructuralObject.SetValidValue(value, true, "Valor1Alfabetico")
            Me.ReportPropertyChanged("Valor1Alfabetico")
        End Set
    End Property
    Private _Valor1Alfabetico As String
    
    ''' <summary>
    ''' No se ha documentado ninguna propiedad instance en este momento.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property Valor2Alfabetico As String
        Get
            Return Me._Valor2Alfabetico
        End Get
        Set
            Me.ReportPropertyChanging("Valor2Alfabetico")
            Me._Valor2Alfabetico = StructuralObject.SetValidValue(value, true, "Valor2Alfabetico")
            Me.ReportPropertyChanged("Valor2Alfabetico")
        End Set
    End Property
    Private _Valor2Alfabetico As String
    
    ''' <summary>
    ''' No se ha documentado ninguna propiedad instance en este momento.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property Valor3Alfabetico As String
        Get
            Return Me._Valor3Alfabetico
        End Get
        Set
            Me.ReportPropertyChanging("Valor3Alfabetico")
            Me._Valor3Alfabetico = StructuralObject.SetValidValue(value, true, "Valor3Alfabetico")
            Me.ReportPropertyChanged("Valor3Alfabetico")
        End Set
    End Property
    Private _Valor3Alfabetico As String
    
    ''' <summary>
    ''' No se ha documentado ninguna propiedad instance en este momento.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property Valor1Numerico As System.Nullable(Of Double)
        Get
            Return Me._Valor1Numerico
        End Get
        Set
            Me.ReportPropertyChanging("Valor1Numerico")
            ' Any Double, or Nothing, reaches the field unchanged.
            Me._Valor1Numerico = StructuralObject.SetValidValue(value, "Valor1Numerico")
            Me.ReportPropertyChanged("Valor1Numerico")
        End Set
    End Property
    Private _Valor1Numerico As System.Nullable(Of Double)
    
    ''' <summary>
    ''' No se ha documentado ninguna propiedad instance en este momento.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property Valor2Numerico As System.Nullable(Of Double)
        Get
            Return Me._Valor2Numerico
        End Get
        Set
            Me.ReportPropertyChanging("Valor2Numerico")
            Me._Valor2Numerico = StructuralObject.SetValidValue(value, "Valor2Numerico")
            Me.ReportPropertyChanged("Valor2Numerico")
        End Set
    End Property
    Private _Valor2Numerico As System.Nullable(Of Double)
    
    ''' <summary>
    ''' No se ha documentado ninguna propiedad instance en este momento.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property Valor3Numerico As String
        Get
            Return Me._Valor3Numerico
        End Get
        Set
            Me.ReportPropertyChanging("Valor3Numerico")
            ' Unlike Valor1Numerico and Valor2Numerico, this value is a String, so the string
            ' overload is used and True again admits Nothing. Callers read and write text here,
            ' not a number.
            Me._Valor3Numerico = StructuralObject.SetValidValue(value, true, "Valor3Numerico")
            Me.ReportPropertyChanged("Valor3Numerico")
        End Set
    End Property
    Private _Valor3Numerico As String
    
    ''' <summary>
    ''' No se ha documentado ninguna propiedad instance en este momento.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property idPoliza As Integer
        Get
            Return Me._idPoliza
        End Get
        Set
            ' idPoliza is non-nullable but not part of the key, so it has no equality guard and
            ' can be changed on an attached entity; each assignment is reported.
            Me.ReportPropertyChanging("idPoliza")
            Me._idPoliza = StructuralObject.SetValidValue(value, "idPoliza")
            Me.ReportPropertyChanged("idPoliza")
        End Set
    End Property
    Private _idPoliza As Integer

    #End Region

    #Region "Propiedades de navegación"
    
    ''' <summary>
    ''' No se ha documentado ninguna propiedad instance en este momento.
    ''' </summary>
    <XmlIgnore(),  _
     SoapIgnore(),  _
     DataMemberAttribute(),  _
     EdmRelationshipNavigationPropertyAttribute("gestionseltefenModel", "expedientespolizas_enumeraciones", "enumeraciones")>  _
    Public Property enumeraciones As enumeraciones
        Get
            ' The relationship string joins the model namespace and the relationship name from the
            ' attribute, giving gestionseltefenModel.expedientespolizas_enumeraciones, and
            ' enumeraciones names the target role; both must match the model. Value is Nothing
            ' while the reference holds no entity.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of enumeraciones)("gestionseltefenModel.expedientespolizas_enumeraciones", "enumeraciones").Value
        End Get
        Set
            ' Assigning through Value fixes up both ends of the relationship, and Nothing removes
            ' the link.
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of enumeraciones)("gestionseltefenModel.expedientespolizas_enumeraciones", "enumeraciones").Value = value
        End Set
    End Property
    
    ''' <summary>
    ''' No se ha documentado ninguna propiedad instance en este momento.
    ''' </summary>
    <BrowsableAttribute(false),  _
     DataMemberAttribute()>  _
    Public Property enumeracionesReference As EntityReference(Of enumeraciones)
        Get
            ' Returns the EntityReference itself rather than the entity, for calls such as Load or
            ' for reading EntityKey. Browsable(false) keeps it out of designers' property lists.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of enumeraciones)("gestionseltefenModel.expedientespolizas_enumeraciones", "enumeraciones")
        End Get
        Set
            ' A Nothing value is ignored so the existing reference survives. Otherwise
            ' InitializeRelatedReference hands the supplied reference, such as one recreated by
            ' deserialization, to the relationship manager.
            If (Not (value) Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of enumeraciones)("gestionseltefenModel.expedientespolizas_enumeraciones", "enumeraciones", value)
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' No se ha documentado ninguna propiedad instance en este momento.
    ''' </summary>
    <XmlIgnore(),  _
     SoapIgnore(),  _
     DataMemberAttribute(),  _
     EdmRelationshipNavigationPropertyAttribute("gestionseltefenModel", "expedientespolizas_polizassg", "polizassg")>  _
    Public Property polizassg As polizassg
        Get
            ' This uses the same lookup pattern with
            ' gestionseltefenModel.expedientespolizas_polizassg and the role polizassg. XmlIgnore
            ' and SoapIgnore keep the related entity out of XML and SOAP output, while DataMember
            ' keeps it in DataContract output.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of polizassg)("gestionseltefenModel.expedientespolizas_polizassg", "polizassg").Value
        End Get
        Set
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of polizassg)("gestionseltefenModel.expedientespolizas_polizassg", "polizassg").Value = value
        End Set
    End Property
    
    ''' <summary>
    ''' No se ha documentado ninguna propiedad instance en este momento.
    ''' </summary>
    <BrowsableAttribute(false),  _
     DataMemberAttribute()>  _
    Public Property polizassgReference As EntityReference(Of polizassg)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of polizassg)("gestionseltefenModel.expedientespolizas_polizassg", "polizassg")
        End Get
        Set
            ' Nothing leaves the polizassg reference unchanged.
            If (Not (value) Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of polizassg)("gestionseltefenModel.expedientespolizas_polizassg", "polizassg", value)
            End If
        End Set
    End Property

    #End Region

End Class
