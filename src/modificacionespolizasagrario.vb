' Defines an Entity Framework ObjectContext-style entity for one modification record of an
' agrarian policy, mapped through EDM attributes to the gestionseltefenModel conceptual model.
' Each scalar property wraps a private backing field and sends every write through
' ReportPropertyChanging, StructuralObject.SetValidValue and ReportPropertyChanged, so the change
' tracker and PropertyChanged listeners see each assignment. Three navigation properties reach
' related enumeraciones, planeslineas and polizasagrario entities through the RelationshipManager,
' each paired with an EntityReference property for loading and attaching. DataContract with
' IsReference:=True keeps a related object that is reached twice as one shared reference when
' serialized. Read-only percentage properties, neither mapped nor data-contract serialized,
' compute shares of primaComercialNeta on each read.
Imports System.ComponentModel
Imports System.Runtime.Serialization
Imports System.Xml.Serialization
Imports System.Data.Entity.Core.Objects.DataClasses
'''<summary>
''' No Metadata Documentation available.
'''</summary>
<EdmEntityTypeAttribute(NamespaceName:="gestionseltefenModel", Name:="modificacionespolizasagrario")>
<Serializable()>
<DataContractAttribute(IsReference:=True)>
Public Class modificacionespolizasagrario
    Inherits EntityObject

#Region "Factory Method"

    ''' <summary>
    ''' Create a new modificacionespolizasagrario object.
    ''' </summary>
    Public Shared Function Createmodificacionespolizasagrario(idModificacionPolizasAgrario As Integer, idPolizaAgrario As Integer, idTipoModificacion As Integer, idLinea As Integer) As modificacionespolizasagrario
        ' Builds a detached instance with only the four non-nullable columns filled; every
        ' Nullable(Of Double) amount and fechaModificacion start as Nothing. The assignments go
        ' through the public setters, so each raises its change notifications, but with no context
        ' attached nothing is tracked yet.
        Dim modificacion As modificacionespolizasagrario = New modificacionespolizasagrario
        ' The key goes through a setter that skips notification when the value is unchanged; a
        ' fresh object holds 0, so passing 0 here reports nothing at all.
        modificacion.idModificacionPolizasAgrario = idModificacionPolizasAgrario
        modificacion.idPolizaAgrario = idPolizaAgrario
        modificacion.idTipoModificacion = idTipoModificacion
        ' Each of these four setters writes only its own field, so their order does not change the
        ' resulting object.
        modificacion.idLinea = idLinea
        Return modificacion
    End Function

#End Region
#Region "Primitive Properties"

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property idModificacionPolizasAgrario() As Integer
        Get
            Return _idModificacionPolizasAgrario
        End Get
        Set(ByVal value As Integer)
            ' Only this key setter compares before reporting: assigning the value it already holds
            ' raises neither PropertyChanging nor PropertyChanged, while every other setter in the
            ' class reports even an unchanged value.
            If (_idModificacionPolizasAgrario <> value) Then
                ' Changing is reported before the field is written so the tracker can still read
                ' the old value; Changed follows the write.
                ReportPropertyChanging("idModificacionPolizasAgrario")
                ' SetValidValue receives the property name for its validation; for a non-nullable
                ' Integer the value comes back as passed and is stored.
                _idModificacionPolizasAgrario = StructuralObject.SetValidValue(value, "idModificacionPolizasAgrario")
                ReportPropertyChanged("idModificacionPolizasAgrario")
            End If
        End Set
    End Property
    ''' <summary>
    ''' Backing field for the entity key; it stays 0 until the factory or the setter writes it.
    ''' </summary>
    Private _idModificacionPolizasAgrario As Integer

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property idPolizaAgrario() As Integer
        Get
            Return _idPolizaAgrario
        End Get
        Set(ByVal value As Integer)
            ' No equality check here: assigning the current value still notifies the tracker and
            ' listeners of a change.
            ReportPropertyChanging("idPolizaAgrario")
            _idPolizaAgrario = StructuralObject.SetValidValue(value, "idPolizaAgrario")
            ReportPropertyChanged("idPolizaAgrario")
        End Set
    End Property
    Private _idPolizaAgrario As Integer

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property fechaModificacion() As Nullable(Of Date)
        Get
            Return _fechaModificacion
        End Get
        Set(ByVal value As Nullable(Of Date))
            ReportPropertyChanging("fechaModificacion")
            ' IsNullable is True in the attribute, so Nothing is accepted and clears the date.
            _fechaModificacion = StructuralObject.SetValidValue(value, "fechaModificacion")
            ReportPropertyChanged("fechaModificacion")
        End Set
    End Property
    Private _fechaModificacion As Nullable(Of Date)

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property porcentajeAplicado() As Nullable(Of Double)
        Get
            Return _porcentajeAplicado
        End Get
        Set(ByVal value As Nullable(Of Double))
            ReportPropertyChanging("porcentajeAplicado")
            ' No range check is applied; any Double, including negatives or values above 100, is
            ' stored as given.
            _porcentajeAplicado = StructuralObject.SetValidValue(value, "porcentajeAplicado")
            ReportPropertyChanged("porcentajeAplicado")
        End Set
    End Property
    Private _porcentajeAplicado As Nullable(Of Double)

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property primaComercial() As Nullable(Of Double)
        Get
            Return _primaComercial
        End Get
        Set(ByVal value As Nullable(Of Double))
            ReportPropertyChanging("primaComercial")
            ' Stored independently of primaComercialNeta; the class never derives one from the
            ' other.
            _primaComercial = StructuralObject.SetValidValue(value, "primaComercial")
            ReportPropertyChanged("primaComercial")
        End Set
    End Property
    Private _primaComercial As Nullable(Of Double)

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property bonificacionRecargo() As Nullable(Of Double)
        Get
            Return _bonificacionRecargo
        End Get
        Set(ByVal value As Nullable(Of Double))
            ReportPropertyChanging("bonificacionRecargo")
            _bonificacionRecargo = StructuralObject.SetValidValue(value, "bonificacionRecargo")
            ReportPropertyChanged("bonificacionRecargo")
        End Set
    End Property
    Private _bonificacionRecargo As Nullable(Of Double)

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property primaComercialNeta() As Nullable(Of Double)
        Get
            Return _primaComercialNeta
        End Get
        Set(ByVal value As Nullable(Of Double))
            ReportPropertyChanging("primaComercialNeta")
            ' primaComercialNeta is the divisor of every Por* percentage below, yet only this name
            ' is reported here, so listeners bound to those percentages get no change event when
            ' it moves.
            _primaComercialNeta = StructuralObject.SetValidValue(value, "primaComercialNeta")
            ReportPropertyChanged("primaComercialNeta")
        End Set
    End Property
    ''' <summary>
    ''' Nothing or 0 in this field affects every Por* property at once, because each of them divides
    ''' by it.
    ''' </summary>
    Private _primaComercialNeta As Nullable(Of Double)

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property recargoFLCCS() As Nullable(Of Double)
        Get
            Return _recargoFLCCS
        End Get
        Set(ByVal value As Nullable(Of Double))
            ReportPropertyChanging("recargoFLCCS")
            _recargoFLCCS = StructuralObject.SetValidValue(value, "recargoFLCCS")
            ReportPropertyChanged("recargoFLCCS")
        End Set
    End Property
    Private _recargoFLCCS As Nullable(Of Double)

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property recargoPrima() As Nullable(Of Double)
        Get
            Return _recargoPrima
        End Get
        Set(ByVal value As Nullable(Of Double))
            ReportPropertyChanging("recargoPrima")
            ' Like the other amounts, the value is stored as assigned with no rounding or sign
            ' check.
            _recargoPrima = StructuralObject.SetValidValue(value, "recargoPrima")
            ReportPropertyChanged("recargoPrima")
        End Set
    End Property
    Private _recargoPrima As Nullable(Of Double)

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property subvencionENESA() As Nullable(Of Double)
        Get
            Return _subvencionENESA
        End Get
        Set(ByVal value As Nullable(Of Double))
            ReportPropertyChanging("subvencionENESA")
            _subvencionENESA = StructuralObject.SetValidValue(value, "subvencionENESA")
            ReportPropertyChanged("subvencionENESA")
        End Set
    End Property
    Private _subvencionENESA As Nullable(Of Double)

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property subvencionCCAA() As Nullable(Of Double)
        Get
            Return _subvencionCCAA
        End Get
        Set(ByVal value As Nullable(Of Double))
            ReportPropertyChanging("subvencionCCAA")
            _subvencionCCAA = StructuralObject.SetValidValue(value, "subvencionCCAA")
            ReportPropertyChanged("subvencionCCAA")
        End Set
    End Property
    Private _subvencionCCAA As Nullable(Of Double)

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property aCargoTomador() As Nullable(Of Double)
        Get
            Return _aCargoTomador
        End Get
        Set(ByVal value As Nullable(Of Double))
            ReportPropertyChanging("aCargoTomador")
            ' Stored as assigned; this class does not compute it from the premium or subsidy
            ' fields.
            _aCargoTomador = StructuralObject.SetValidValue(value, "aCargoTomador")
            ReportPropertyChanged("aCargoTomador")
        End Set
    End Property
    Private _aCargoTomador As Nullable(Of Double)

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property segunAgroSeguro() As Nullable(Of Double)
        Get
            Return _segunAgroSeguro
        End Get
        Set(ByVal value As Nullable(Of Double))
            ReportPropertyChanging("segunAgroSeguro")
            _segunAgroSeguro = StructuralObject.SetValidValue(value, "segunAgroSeguro")
            ReportPropertyChanged("segunAgroSeguro")
        End Set
    End Property
    Private _segunAgroSeguro As Nullable(Of Double)

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property diferencia() As Nullable(Of Double)
        Get
            Return _diferencia
        End Get
        Set(ByVal value As Nullable(Of Double))
            ReportPropertyChanging("diferencia")
            ' diferencia is not calculated here from segunAgroSeguro or any other field; it holds
            ' whatever the caller assigns.
            _diferencia = StructuralObject.SetValidValue(value, "diferencia")
            ReportPropertyChanged("diferencia")
        End Set
    End Property
    Private _diferencia As Nullable(Of Double)

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property idTipoModificacion() As Integer
        Get
            Return _idTipoModificacion
        End Get
        Set(ByVal value As Integer)
            ' Non-nullable, so it holds 0 unless set; the factory takes it as a required
            ' parameter.
            ReportPropertyChanging("idTipoModificacion")
            _idTipoModificacion = StructuralObject.SetValidValue(value, "idTipoModificacion")
            ReportPropertyChanged("idTipoModificacion")
        End Set
    End Property
    Private _idTipoModificacion As Integer

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property descuentoBonificacion() As Nullable(Of Double)
        Get
            Return _descuentoBonificacion
        End Get
        Set(ByVal value As Nullable(Of Double))
            ReportPropertyChanging("descuentoBonificacion")
            _descuentoBonificacion = StructuralObject.SetValidValue(value, "descuentoBonificacion")
            ReportPropertyChanged("descuentoBonificacion")
        End Set
    End Property
    Private _descuentoBonificacion As Nullable(Of Double)

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property idLinea() As Integer
        Get
            Return _idLinea
        End Get
        Set(ByVal value As Integer)
            ReportPropertyChanging("idLinea")
            ' Non-nullable like idTipoModificacion; this class does not copy it to or from the
            ' planeslineas navigation property.
            _idLinea = StructuralObject.SetValidValue(value, "idLinea")
            ReportPropertyChanged("idLinea")
        End Set
    End Property
    Private _idLinea As Integer

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property totalPrevistas() As Nullable(Of Double)
        Get
            Return _totalPrevistas
        End Get
        Set(ByVal value As Nullable(Of Double))
            ReportPropertyChanging("totalPrevistas")
            ' totalPrevistas is the numerator of PorTotComPre; the class does not check it against
            ' the sum of the individual previstas amounts.
            _totalPrevistas = StructuralObject.SetValidValue(value, "totalPrevistas")
            ReportPropertyChanged("totalPrevistas")
        End Set
    End Property
    Private _totalPrevistas As Nullable(Of Double)

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property previstasComisionSeltefen() As Nullable(Of Double)
        Get
            Return _previstasComisionSeltefen
        End Get
        Set(ByVal value As Nullable(Of Double))
            ReportPropertyChanging("previstasComisionSeltefen")
            _previstasComisionSeltefen = StructuralObject.SetValidValue(value, "previstasComisionSeltefen")
            ReportPropertyChanged("previstasComisionSeltefen")
        End Set
    End Property
    Private _previstasComisionSeltefen As Nullable(Of Double)

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property previstasComisionAgente() As Nullable(Of Double)
        Get
            Return _previstasComisionAgente
        End Get
        Set(ByVal value As Nullable(Of Double))
            ReportPropertyChanging("previstasComisionAgente")
            ' This amount is the numerator of PorComAge.
            _previstasComisionAgente = StructuralObject.SetValidValue(value, "previstasComisionAgente")
            ReportPropertyChanged("previstasComisionAgente")
        End Set
    End Property
    Private _previstasComisionAgente As Nullable(Of Double)

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property previstasIncentivoAgente() As Nullable(Of Double)
        Get
            Return _previstasIncentivoAgente
        End Get
        Set(ByVal value As Nullable(Of Double))
            ReportPropertyChanging("previstasIncentivoAgente")
            ' This amount is the numerator of PorIncAge.
            _previstasIncentivoAgente = StructuralObject.SetValidValue(value, "previstasIncentivoAgente")
            ReportPropertyChanged("previstasIncentivoAgente")
        End Set
    End Property
    Private _previstasIncentivoAgente As Nullable(Of Double)

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property previstasNIFNuevo() As Nullable(Of Double)
        Get
            Return _previstasNIFNuevo
        End Get
        Set(ByVal value As Nullable(Of Double))
            ReportPropertyChanging("previstasNIFNuevo")
            ' This amount is the numerator of PorNifNue.
            _previstasNIFNuevo = StructuralObject.SetValidValue(value, "previstasNIFNuevo")
            ReportPropertyChanged("previstasNIFNuevo")
        End Set
    End Property
    Private _previstasNIFNuevo As Nullable(Of Double)

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property previstasTomadorPropio() As Nullable(Of Double)
        Get
            Return _previstasTomadorPropio
        End Get
        Set(ByVal value As Nullable(Of Double))
            ReportPropertyChanging("previstasTomadorPropio")
            ' This amount is the numerator of PorTomPro.
            _previstasTomadorPropio = StructuralObject.SetValidValue(value, "previstasTomadorPropio")
            ReportPropertyChanged("previstasTomadorPropio")
        End Set
    End Property
    Private _previstasTomadorPropio As Nullable(Of Double)

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property previstasIncentivoSeltefen() As Nullable(Of Double)
        Get
            Return _previstasIncentivoSeltefen
        End Get
        Set(ByVal value As Nullable(Of Double))
            ReportPropertyChanging("previstasIncentivoSeltefen")
            _previstasIncentivoSeltefen = StructuralObject.SetValidValue(value, "previstasIncentivoSeltefen")
            ReportPropertyChanged("previstasIncentivoSeltefen")
        End Set
    End Property
    Private _previstasIncentivoSeltefen As Nullable(Of Double)


#End Region
#Region "Navigation Properties"

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <XmlIgnoreAttribute(), SoapIgnoreAttribute(), DataMemberAttribute(), EdmRelationshipNavigationPropertyAttribute("gestionseltefenModel", "modificaciones_enumeraciones", "enumeraciones")>
    Public Property enumeraciones() As enumeraciones
        Get
            ' Reads the related enumeraciones through the association named in the attribute
            ' above; the relationship name and role strings must match that attribute and the
            ' model exactly. Value can be Nothing when the related entity has not been loaded into
            ' the context.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of enumeraciones)("gestionseltefenModel.modificaciones_enumeraciones", "enumeraciones").Value
        End Get
        Set(ByVal value As enumeraciones)
            ' Assigning sets or replaces the single related entity on this end; assigning Nothing
            ' removes the relationship.
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of enumeraciones)("gestionseltefenModel.modificaciones_enumeraciones", "enumeraciones").Value = value
        End Set
    End Property

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <BrowsableAttribute(False), DataMemberAttribute()>
    Public Property enumeracionesReference() As EntityReference(Of enumeraciones)
        Get
            ' Returns the EntityReference itself, which callers use for Load or IsLoaded checks
            ' without going through Value.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of enumeraciones)("gestionseltefenModel.modificaciones_enumeraciones", "enumeraciones")
        End Get
        Set(ByVal value As EntityReference(Of enumeraciones))
            ' A Nothing reference is ignored, so assigning Nothing leaves the existing reference
            ' untouched; a non-Nothing one is passed to InitializeRelatedReference to become this
            ' entity's reference for the association.
            If (Not (value) Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of enumeraciones)("gestionseltefenModel.modificaciones_enumeraciones", "enumeraciones", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <XmlIgnoreAttribute(), SoapIgnoreAttribute(), DataMemberAttribute(), EdmRelationshipNavigationPropertyAttribute("gestionseltefenModel", "modificaciones_planeslineas", "planeslineas")>
    Public Property planeslineas() As planeslineas
        Get
            ' Same pattern as enumeraciones, but over the modificaciones_planeslineas association
            ' and its planeslineas role.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of planeslineas)("gestionseltefenModel.modificaciones_planeslineas", "planeslineas").Value
        End Get
        Set(ByVal value As planeslineas)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of planeslineas)("gestionseltefenModel.modificaciones_planeslineas", "planeslineas").Value = value
        End Set
    End Property

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <BrowsableAttribute(False), DataMemberAttribute()>
    Public Property planeslineasReference() As EntityReference(Of planeslineas)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of planeslineas)("gestionseltefenModel.modificaciones_planeslineas", "planeslineas")
        End Get
        Set(ByVal value As EntityReference(Of planeslineas))
            ' As with enumeracionesReference, a Nothing argument is skipped rather than clearing
            ' the reference.
            If (Not (value) Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of planeslineas)("gestionseltefenModel.modificaciones_planeslineas", "planeslineas", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <XmlIgnoreAttribute(), SoapIgnoreAttribute(), DataMemberAttribute(), EdmRelationshipNavigationPropertyAttribute("gestionseltefenModel", "modificacionespolizasagrario_polizasagrario", "polizasagrario")>
    Public Property polizasagrario() As polizasagrario
        Get
            ' Uses the modificacionespolizasagrario_polizasagrario association; idPolizaAgrario is
            ' a separate scalar and this class does not copy values between the two.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of polizasagrario)("gestionseltefenModel.modificacionespolizasagrario_polizasagrario", "polizasagrario").Value
        End Get
        Set(ByVal value As polizasagrario)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of polizasagrario)("gestionseltefenModel.modificacionespolizasagrario_polizasagrario", "polizasagrario").Value = value
        End Set
    End Property

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <BrowsableAttribute(False), DataMemberAttribute()>
    Public Property polizasagrarioReference() As EntityReference(Of polizasagrario)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of polizasagrario)("gestionseltefenModel.modificacionespolizasagrario_polizasagrario", "polizasagrario")
        End Get
        Set(ByVal value As EntityReference(Of polizasagrario))
            ' A Nothing argument is skipped, matching the other two reference setters.
            If (Not (value) Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of polizasagrario)("gestionseltefenModel.modificacionespolizasagrario_polizasagrario", "polizasagrario", value)
            End If
        End Set
    End Property

#End Region
#Region "Non-Mapped Properties"
#Region "Lista Método Get Porcentajes"

    ''' <summary>
    ''' Computed on every read and carrying neither EdmScalarProperty nor DataMember, so it is not
    ''' stored in the database and not written by the DataContractSerializer; being read-only, it is
    ''' also skipped by XmlSerializer.
    ''' </summary>
    Public ReadOnly Property PorIncAge As Double
        Get
            ' The Nullable(Of Double) operands divide as lifted operators, giving Nothing if
            ' either is Nothing, and the implicit conversion to the Double return type then throws
            ' InvalidOperationException. With both present, a primaComercialNeta of 0 gives
            ' Infinity, or NaN when the numerator is also 0. Example: previstasIncentivoAgente 45
            ' and primaComercialNeta 1500 give 45 / 1500 = 0.03, times 100 = 3.
            Return (previstasIncentivoAgente / primaComercialNeta) * 100
        End Get
    End Property


    Public ReadOnly Property PorComAge As Double
        Get
            ' Same formula over previstasComisionAgente; for example 120 against a net premium of
            ' 2000 gives 0.06 times 100, which is 6.
            Return (previstasComisionAgente / primaComercialNeta) * 100
        End Get
    End Property


    ''' <summary>
    ''' Uses previstasIncentivoSeltefen as the numerator; for example 30 over 1200 gives 0.025,
    ''' returned as 2.5.
    ''' </summary>
    Public ReadOnly Property PorIncAse As Double
        Get
            ' Divides previstasIncentivoSeltefen by the same net premium, with the same behaviour
            ' on Nothing and on zero.
            Return (previstasIncentivoSeltefen / primaComercialNeta) * 100
        End Get
    End Property

    ''' <summary>
    ''' Example: previstasComisionSeltefen 250 with a net premium of 1000 returns 25.
    ''' </summary>
    Public ReadOnly Property PorComAse As Double
        Get
            ' Divides previstasComisionSeltefen by the same net premium, with the same behaviour
            ' on Nothing and on zero.
            Return (previstasComisionSeltefen / primaComercialNeta) * 100
        End Get
    End Property

    Public ReadOnly Property PorNifNue As Double
        Get
            ' Same quotient times 100 over previstasNIFNuevo, with the Nothing and zero behaviour
            ' of PorIncAge; 80 over 1600 gives 5.
            Return (previstasNIFNuevo / primaComercialNeta) * 100
        End Get
    End Property

    Public ReadOnly Property PorTomPro As Double
        Get
            ' Over previstasTomadorPropio; 0 over a non-zero premium gives 0, while 0 over a
            ' premium of 0 gives NaN.
            Return (previstasTomadorPropio / primaComercialNeta) * 100
        End Get
    End Property

    Public ReadOnly Property PorTotComPre As Double
        Get
            ' Uses the stored totalPrevistas rather than a sum of the percentages above, so it can
            ' differ from their total when the stored amounts disagree; 300 over 1500 gives 20.
            Return (totalPrevistas / primaComercialNeta) * 100
        End Get
    End Property


#End Region

#End Region

End Class
