' Represents one polizasagrario row as an Entity Framework EntityObject, with a few read-only
' values built from its mapped columns and relationships. Each scalar property keeps its value in
' a private field and wraps every write between ReportPropertyChanging and ReportPropertyChanged,
' so the object context can capture the old value and mark the column modified. No navigation
' property stores anything itself: each goes to the RelationshipManager under a fixed relationship
' name and role name, so the computed properties at the top see whatever related rows are loaded
' or attached at the moment they are read. idSubAgente_Especial is the only member that goes back
' to the context and runs a query, so it needs the policy to be attached. The computed members
' carry no DataMember attribute, so the data contract serializer leaves them out and only scalar
' columns and navigation properties travel.
Option Explicit On
Option Strict Off

Imports tsl5.Extensiones

''' <summary>
''' EntityObject mapped to gestionseltefenModel.polizasagrario. IsReference:=True makes the data
''' contract serializer write each object once and refer back to it. A graph reached through the
''' navigation properties can then lead back to an object already written without looping.
''' </summary>
<Global.System.Data.Entity.Core.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName:="gestionseltefenModel", Name:="polizasagrario")>
<Global.System.Serializable()>
<Global.System.Runtime.Serialization.DataContractAttribute(IsReference:=True)>
Public Class polizasagrario
    Inherits System.Data.Entity.Core.Objects.DataClasses.EntityObject


#Region "Primitive Properties"

    ''' <summary>
    ''' Tomador returns the entidades navigation property, which follows the relationship
    ''' polizasagrario_entidades_01_Tomador. It gives Nothing when that reference is neither loaded
    ''' nor set. Like the other read-only properties above the key, it has no DataMember attribute,
    ''' so it is never written out by the data contract serializer and exists only for code that
    ''' reads the object.
    ''' </summary>
    Public ReadOnly Property Tomador As entidades
        Get
            Return entidades
        End Get

    End Property
    ''' <summary>
    ''' Asegurado and Tomador both have type entidades, and only the relationship behind each one
    ''' tells them apart. Asegurado reads entidades1, which uses
    ''' polizasagrario_entidades_02_asegurado, so exchanging the return lines of the two properties
    ''' would swap the parties without any error.
    ''' </summary>
    Public ReadOnly Property Asegurado As entidades
        Get
            Return entidades1
        End Get
    End Property
    ''' <summary>
    ''' DireccionAsegurado comes from the policy's own direcciones reference
    ''' (polizasagrario_direcciones_01_Asegurado). ProvinciaAsegurado below takes its address from
    ''' entidades1.direcciones1 instead, so the two can be based on different address rows.
    ''' </summary>
    Public ReadOnly Property DireccionAsegurado As direcciones
        Get
            Return direcciones
        End Get
    End Property
    Public ReadOnly Property CodNomAgente As String
        Get
            ' An agentes reference with no entity gives empty text. The & operator treats a Nothing
            ' Codigo or Nombre as empty text. Codigo "12" with Nombre "Norte" gives "12-Norte", and
            ' a missing name gives "12-".
            If agentes Is Nothing Then Return ""
            Return agentes.Codigo & "-" & agentes.Nombre
        End Get
    End Property

    ''' <summary>
    ''' Fraccio turns the nullable fraccionada flag into the text "SI" or "NO". With Option Strict
    ''' Off the Nullable(Of Boolean) goes straight into the If, and Visual Basic treats a Nothing
    ''' condition as False. True gives "SI", while False and Nothing both give "NO", so the text
    ''' cannot tell an unknown value from a false one.
    ''' </summary>
    Public ReadOnly Property Fraccio As String
        Get
            ' Starts from "NO", so every path that skips the If body returns it unchanged.
            Dim _estado As String = "NO"

            If fraccionada Then
                _estado = "SI"
            End If
            Return _estado
        End Get
    End Property

    ''' <summary>
    ''' idSubAgente_Especial usually hands back the stored idSubagente as is. Only when the policy's
    ''' agent Codigo equals the fixed literal below does it swap in the id of another subagentes
    ''' row: the one under the same idAgente whose Codigo is the first two characters of the current
    ''' subagent's Codigo followed by "00". If no such row exists the result is Nothing, even though
    ''' idSubagente itself had a value.
    ''' </summary>
    Public ReadOnly Property idSubAgente_Especial As Nullable(Of Integer)
        Get
            ' Assigned only in the special branch; the Else branch returns before the final line
            ' reads it.
            Dim _subagente As subagentes

            ' AndAlso sets the order: when idSubagente is Nothing the agent is never read, so
            ' policies without a subagent need no loaded agentes. When idSubagente has a value,
            ' agentes must be loaded or set, because agentes.Codigo is read directly and a Nothing
            ' reference throws NullReferenceException. The whole agent code is compared with the
            ' literal, not a prefix of it.
            If idSubagente IsNot Nothing AndAlso agentes.Codigo = "000047002186" Then
                Dim _consultaFiltro As String
                ' Builds the code of the row to look for. A current subagent Codigo of "4712"
                ' gives "4700", and "47" also gives "4700". The subagentes reference must be
                ' loaded with a Codigo of at least two characters; a shorter code makes Substring
                ' throw ArgumentOutOfRangeException, and a Nothing reference or code throws
                ' NullReferenceException.
                _consultaFiltro = subagentes.Codigo.Substring(0, 2) & "00"
                ' The context from ObtieneContexto is cast with CType, which throws
                ' InvalidCastException if it is not a gestionseltefenEntities. Every read that
                ' takes this path runs one store query, so reading the property over a list of
                ' policies costs one query per policy.
                With CType(Me.ObtieneContexto(), gestionseltefenEntities)

                    ' The lambda is run against the context's subagentes set, so the filter is
                    ' evaluated by the store rather than in memory. idAgente inside it is this
                    ' policy's own idAgente. FirstOrDefault gives Nothing when no row matches;
                    ' there is no ordering, so if several rows share the agent and the code, which
                    ' one comes back is left to the store.
                    _subagente = .subagentes.FirstOrDefault(Function(x) (x.idAgente = idAgente AndAlso x.Codigo = _consultaFiltro) = True)
                End With
            Else
                ' Every case other than the special agent returns the stored value unchanged,
                ' including Nothing when the policy has no subagent.
                Return idSubagente
            End If
            ' Reached only from the special branch. A found row gives its idSubagente and a miss
            ' gives Nothing, which is why the result type is Nullable(Of Integer) rather than
            ' Integer.
            If _subagente IsNot Nothing Then Return _subagente.idSubagente Else Return Nothing
        End Get

    End Property

    ''' <summary>
    ''' ProvinciaAsegurado returns the first two characters of the insured party's postal code,
    ''' taken through entidades1.direcciones1 rather than through DireccionAsegurado. A code of
    ''' "12345" gives "12".
    ''' </summary>
    Public ReadOnly Property ProvinciaAsegurado() As String
        Get
            ' Each link of the chain is tested before the next one is read, so a missing insured
            ' party, a missing address or a Nothing postal code all end at the empty result
            ' instead of throwing.
            If entidades1 IsNot Nothing AndAlso entidades1.direcciones1 IsNot Nothing AndAlso entidades1.direcciones1.CodigoPostal IsNot Nothing Then
                ' The test is strictly greater than two: a postal code of exactly two characters
                ' such as "12" returns empty text, not "12". Only codes of three or more
                ' characters yield a prefix.
                If entidades1.direcciones1.CodigoPostal.Length > 2 Then
                    Return entidades1.direcciones1.CodigoPostal.Substring(0, 2)
                Else
                    ' A code that is too short gives the same empty text as no code at all, so a
                    ' caller cannot tell the two cases apart from the result.
                    Return ""
                End If

            Else
                Return ""
            End If
        End Get
    End Property
    ''' <summary>
    ''' Passes this entity itself to a new ListadoGenericoPA on every call; nothing is cached, so
    ''' two calls give two separate wrapper objects built from the same policy.
    ''' </summary>
    Public Function AListadoGenericoPA() As ListadoGenericoPA
        Return New ListadoGenericoPA(Me)
    End Function


    ''' <summary>
    ''' Crear un nuevo objeto de entidad polizasagrario.
    ''' </summary>
    ''' <param name="idPolizaAgrario">Valor inicial de la propiedad idPolizaAgrario.</param>
    Public Shared Function Createpolizasagrario(idPolizaAgrario As Global.System.Int32) As polizasagrario
        ' The factory sets only the key; every other property keeps its default, which is Nothing
        ' for the nullable columns and the strings. The new object belongs to no context until it
        ' is added to one.
        Dim polizasagrario As New polizasagrario()
        ' The key is written through the property setter, so change reporting runs. With an id of
        ' 0 the setter's inequality test fails against the field's starting value of 0, and no
        ' notification is raised.
        polizasagrario.idPolizaAgrario = idPolizaAgrario
        Return polizasagrario
    End Function

    ''' <summary>
    ''' No hay documentación disponible en el metamodelo.
    ''' </summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)>
    <Global.System.Runtime.Serialization.DataMemberAttribute()>
    Public Property idPolizaAgrario() As Global.System.Int32
        Get
            Return Me._idPolizaAgrario
        End Get
        Set(value As Global.System.Int32)
            ' Only the key setter compares before writing, so setting the same id again raises no
            ' notifications. The setters below report a change on every assignment, even when the
            ' new value equals the old one.
            If (Me._idPolizaAgrario <> value) Then
                ' ReportPropertyChanging must run before the field is written, so the change
                ' tracker can take the original value while it is still in the field.
                Me.ReportPropertyChanging("idPolizaAgrario")
                ' For a non-nullable value type SetValidValue returns the value it is given; the
                ' call keeps this setter the same shape as the others.
                Me._idPolizaAgrario = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "idPolizaAgrario")
                ' ReportPropertyChanged runs after the write so listeners and the tracker see the
                ' new value. Writing the field without these two calls would leave the context
                ' unaware that the column changed, and SaveChanges would not send it.
                Me.ReportPropertyChanged("idPolizaAgrario")
            End If
        End Set
    End Property
    ''' <summary>
    ''' Backing field for the key. It starts at 0, which is why the factory's call with an id of 0
    ''' raises no notification.
    ''' </summary>
    Private _idPolizaAgrario As Global.System.Int32

    ''' <summary>
    ''' No hay documentación disponible en el metamodelo.
    ''' </summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <Global.System.Runtime.Serialization.DataMemberAttribute()>
    Public Property referenciaHP() As Global.System.String
        Get
            Return Me._referenciaHP
        End Get
        Set(value As Global.System.String)
            ' Unlike the key setter, the string setters report without comparing, so assigning the
            ' current text again still raises both notifications.
            Me.ReportPropertyChanging("referenciaHP")
            ' The True argument allows Nothing, in line with IsNullable:=True on the attribute
            ' above; with False, SetValidValue would throw a ConstraintException for Nothing.
            ' Empty text and Nothing are kept as two different values.
            Me._referenciaHP = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, True, "referenciaHP")
            Me.ReportPropertyChanged("referenciaHP")
        End Set
    End Property
    ''' <summary>
    ''' Nothing until set by code or filled from the store.
    ''' </summary>
    Private _referenciaHP As Global.System.String

    ''' <summary>
    ''' No hay documentación disponible en el metamodelo.
    ''' </summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <Global.System.Runtime.Serialization.DataMemberAttribute()>
    Public Property fechaPropuesta() As Global.System.Nullable(Of Global.System.DateTime)
        Get
            Return Me._fechaPropuesta
        End Get
        Set(value As Global.System.Nullable(Of Global.System.DateTime))
            Me.ReportPropertyChanging("fechaPropuesta")
            ' The nullable DateTime goes through the SetValidValue overload for nullable values,
            ' which takes no nullability flag; Nothing stays Nothing.
            Me._fechaPropuesta = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "fechaPropuesta")
            Me.ReportPropertyChanged("fechaPropuesta")
        End Set
    End Property
    ''' <summary>
    ''' Holds date and time together; nothing here trims the time of day, so a value is kept exactly
    ''' as it is assigned.
    ''' </summary>
    Private _fechaPropuesta As Global.System.Nullable(Of Global.System.DateTime)

    ''' <summary>
    ''' No hay documentación disponible en el metamodelo.
    ''' </summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <Global.System.Runtime.Serialization.DataMemberAttribute()>
    Public Property poliza() As Global.System.String
        Get
            Return Me._poliza
        End Get
        Set(value As Global.System.String)
            Me.ReportPropertyChanging("poliza")
            ' poliza is plain text with no format or length check here; any string, including
            ' empty text or Nothing, is accepted.
            Me._poliza = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, True, "poliza")
            Me.ReportPropertyChanged("poliza")
        End Set
    End Property
    Private _poliza As Global.System.String

    ''' <summary>
    ''' No hay documentación disponible en el metamodelo.
    ''' </summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <Global.System.Runtime.Serialization.DataMemberAttribute()>
    Public Property fechaPoliza() As Global.System.Nullable(Of Global.System.DateTime)
        Get
            ' Same pattern as fechaPropuesta. The two dates are independent: nothing in this class
            ' keeps one before or after the other.
            Return Me._fechaPoliza
        End Get
        Set(value As Global.System.Nullable(Of Global.System.DateTime))
            Me.ReportPropertyChanging("fechaPoliza")
            Me._fechaPoliza = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "fechaPoliza")
            Me.ReportPropertyChanged("fechaPoliza")
        End Set
    End Property
    Private _fechaPoliza As Global.System.Nullable(Of Global.System.DateTime)

    ''' <summary>
    ''' No hay documentación disponible en el metamodelo.
    ''' </summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <Global.System.Runtime.Serialization.DataMemberAttribute()>
    Public Property idPlanLinea() As Global.System.Nullable(Of Global.System.Int32)
        Get
            ' idPlanLinea is a nullable integer held in its own field, apart from the planeslineas
            ' navigation property. These accessors never copy between the two, so any link between
            ' the id and the reference is handled outside this class.
            Return Me._idPlanLinea
        End Get
        Set(value As Global.System.Nullable(Of Global.System.Int32))
            Me.ReportPropertyChanging("idPlanLinea")
            Me._idPlanLinea = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "idPlanLinea")
            Me.ReportPropertyChanged("idPlanLinea")
        End Set
    End Property
    Private _idPlanLinea As Global.System.Nullable(Of Global.System.Int32)

    ''' <summary>
    ''' No hay documentación disponible en el metamodelo.
    ''' </summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <Global.System.Runtime.Serialization.DataMemberAttribute()>
    Public Property idColectivo() As Global.System.Nullable(Of Global.System.Int32)
        Get
            ' Held apart from the colectivos reference in the same way; neither accessor reads or
            ' writes the navigation property.
            Return Me._idColectivo
        End Get
        Set(value As Global.System.Nullable(Of Global.System.Int32))
            Me.ReportPropertyChanging("idColectivo")
            Me._idColectivo = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "idColectivo")
            Me.ReportPropertyChanged("idColectivo")
        End Set
    End Property
    Private _idColectivo As Global.System.Nullable(Of Global.System.Int32)

    ''' <summary>
    ''' No hay documentación disponible en el metamodelo.
    ''' </summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <Global.System.Runtime.Serialization.DataMemberAttribute()>
    Public Property idAgente() As Global.System.Nullable(Of Global.System.Int32)
        Get
            ' idAgente is read by idSubAgente_Especial, whose store query keeps only subagentes
            ' rows with this same agent id. Changing it changes which row that property can return
            ' for the special agent.
            Return Me._idAgente
        End Get
        Set(value As Global.System.Nullable(Of Global.System.Int32))
            Me.ReportPropertyChanging("idAgente")
            Me._idAgente = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "idAgente")
            Me.ReportPropertyChanged("idAgente")
        End Set
    End Property
    Private _idAgente As Global.System.Nullable(Of Global.System.Int32)

    ''' <summary>
    ''' No hay documentación disponible en el metamodelo.
    ''' </summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <Global.System.Runtime.Serialization.DataMemberAttribute()>
    Public Property idCia() As Global.System.Nullable(Of Global.System.Int32)
        Get
            ' Held apart from the companias reference; these accessors never read or write it.
            Return Me._idCia
        End Get
        Set(value As Global.System.Nullable(Of Global.System.Int32))
            Me.ReportPropertyChanging("idCia")
            Me._idCia = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "idCia")
            Me.ReportPropertyChanged("idCia")
        End Set
    End Property
    Private _idCia As Global.System.Nullable(Of Global.System.Int32)

    ''' <summary>
    ''' No hay documentación disponible en el metamodelo.
    ''' </summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <Global.System.Runtime.Serialization.DataMemberAttribute()>
    Public Property idTomador() As Global.System.Nullable(Of Global.System.Int32)
        Get
            ' Tomador above reads the entidades reference, not this id, so setting this value
            ' alone does not change what Tomador returns in memory.
            Return Me._idTomador
        End Get
        Set(value As Global.System.Nullable(Of Global.System.Int32))
            Me.ReportPropertyChanging("idTomador")
            Me._idTomador = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "idTomador")
            Me.ReportPropertyChanged("idTomador")
        End Set
    End Property
    Private _idTomador As Global.System.Nullable(Of Global.System.Int32)

    ''' <summary>
    ''' No hay documentación disponible en el metamodelo.
    ''' </summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <Global.System.Runtime.Serialization.DataMemberAttribute()>
    Public Property idAsegurado() As Global.System.Nullable(Of Global.System.Int32)
        Get
            ' Asegurado and ProvinciaAsegurado read entidades1, not this id; setting this value
            ' alone does not change what they return.
            Return Me._idAsegurado
        End Get
        Set(value As Global.System.Nullable(Of Global.System.Int32))
            Me.ReportPropertyChanging("idAsegurado")
            Me._idAsegurado = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "idAsegurado")
            Me.ReportPropertyChanged("idAsegurado")
        End Set
    End Property
    Private _idAsegurado As Global.System.Nullable(Of Global.System.Int32)

    ''' <summary>
    ''' No hay documentación disponible en el metamodelo.
    ''' </summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <Global.System.Runtime.Serialization.DataMemberAttribute()>
    Public Property idDomicilioAsegurado() As Global.System.Nullable(Of Global.System.Int32)
        Get
            ' DireccionAsegurado reads the direcciones reference rather than this id, and
            ' ProvinciaAsegurado takes a third path through entidades1.direcciones1.
            Return Me._idDomicilioAsegurado
        End Get
        Set(value As Global.System.Nullable(Of Global.System.Int32))
            Me.ReportPropertyChanging("idDomicilioAsegurado")
            Me._idDomicilioAsegurado = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "idDomicilioAsegurado")
            Me.ReportPropertyChanged("idDomicilioAsegurado")
        End Set
    End Property
    Private _idDomicilioAsegurado As Global.System.Nullable(Of Global.System.Int32)

    ''' <summary>
    ''' No hay documentación disponible en el metamodelo.
    ''' </summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <Global.System.Runtime.Serialization.DataMemberAttribute()>
    Public Property hectareas() As Global.System.Nullable(Of Global.System.Double)
        Get
            ' A nullable Double: Nothing means no value is stored, which is not the same as 0. In
            ' Visual Basic arithmetic on Nullable values a Nothing operand makes the result
            ' Nothing, so a running total across policies becomes Nothing as soon as one hectareas
            ' is unset.
            Return Me._hectareas
        End Get
        Set(value As Global.System.Nullable(Of Global.System.Double))
            Me.ReportPropertyChanging("hectareas")
            Me._hectareas = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "hectareas")
            Me.ReportPropertyChanged("hectareas")
        End Set
    End Property
    Private _hectareas As Global.System.Nullable(Of Global.System.Double)

    ''' <summary>
    ''' No hay documentación disponible en el metamodelo.
    ''' </summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <Global.System.Runtime.Serialization.DataMemberAttribute()>
    Public Property animales() As Global.System.Nullable(Of Global.System.Int32)
        Get
            ' An integer count, nullable. No range is checked here, so 0 and negative values are
            ' stored as given.
            Return Me._animales
        End Get
        Set(value As Global.System.Nullable(Of Global.System.Int32))
            Me.ReportPropertyChanging("animales")
            Me._animales = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "animales")
            Me.ReportPropertyChanged("animales")
        End Set
    End Property
    Private _animales As Global.System.Nullable(Of Global.System.Int32)

    ''' <summary>
    ''' No hay documentación disponible en el metamodelo.
    ''' </summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <Global.System.Runtime.Serialization.DataMemberAttribute()>
    Public Property descuentoBonificacion() As Global.System.Nullable(Of Global.System.Double)
        Get
            ' Stored as Double, so amounts carry binary floating point rounding; for example 0.1
            ' plus 0.2 does not compare equal to 0.3.
            Return Me._descuentoBonificacion
        End Get
        Set(value As Global.System.Nullable(Of Global.System.Double))
            Me.ReportPropertyChanging("descuentoBonificacion")
            Me._descuentoBonificacion = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "descuentoBonificacion")
            Me.ReportPropertyChanged("descuentoBonificacion")
        End Set
    End Property
    Private _descuentoBonificacion As Global.System.Nullable(Of Global.System.Double)

    ''' <summary>
    ''' No hay documentación disponible en el metamodelo.
    ''' </summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <Global.System.Runtime.Serialization.DataMemberAttribute()>
    Public Property directorio() As Global.System.String
        Get
            ' Text kept as assigned; no path check or normalisation is done here.
            Return Me._directorio
        End Get
        Set(value As Global.System.String)
            Me.ReportPropertyChanging("directorio")
            Me._directorio = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, True, "directorio")
            Me.ReportPropertyChanged("directorio")
        End Set
    End Property
    Private _directorio As Global.System.String

    ''' <summary>
    ''' No hay documentación disponible en el metamodelo.
    ''' </summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <Global.System.Runtime.Serialization.DataMemberAttribute()>
    Public Property fraccionada() As Global.System.Nullable(Of Global.System.Boolean)
        Get
            ' Feeds Fraccio above. True, False and Nothing are three distinct stored states,
            ' although Fraccio shows both False and Nothing as "NO".
            Return Me._fraccionada
        End Get
        Set(value As Global.System.Nullable(Of Global.System.Boolean))
            Me.ReportPropertyChanging("fraccionada")
            Me._fraccionada = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "fraccionada")
            Me.ReportPropertyChanged("fraccionada")
        End Set
    End Property
    Private _fraccionada As Global.System.Nullable(Of Global.System.Boolean)

    ''' <summary>
    ''' No hay documentación disponible en el metamodelo.
    ''' </summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <Global.System.Runtime.Serialization.DataMemberAttribute()>
    Public Property porcentajeAplicado() As Global.System.Nullable(Of Global.System.Single)
        Get
            ' The only Single column in the class; every other fractional column is Double. A
            ' Single widens to Double without loss, but with Option Strict Off a Double assigned
            ' here is narrowed silently and loses digits beyond about seven.
            Return Me._porcentajeAplicado
        End Get
        Set(value As Global.System.Nullable(Of Global.System.Single))
            Me.ReportPropertyChanging("porcentajeAplicado")
            Me._porcentajeAplicado = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "porcentajeAplicado")
            Me.ReportPropertyChanged("porcentajeAplicado")
        End Set
    End Property
    Private _porcentajeAplicado As Global.System.Nullable(Of Global.System.Single)

    ''' <summary>
    ''' No hay documentación disponible en el metamodelo.
    ''' </summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <Global.System.Runtime.Serialization.DataMemberAttribute()>
    Public Property primaComercial() As Global.System.Nullable(Of Global.System.Double)
        Get
            ' Each amount is stored exactly as assigned. No getter in this class derives one money
            ' column from another, so primaComercial, bonificacionRecargo and primaComercialNeta
            ' stay consistent only if the code that sets them keeps them so.
            Return Me._primaComercial
        End Get
        Set(value As Global.System.Nullable(Of Global.System.Double))
            Me.ReportPropertyChanging("primaComercial")
            Me._primaComercial = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "primaComercial")
            Me.ReportPropertyChanged("primaComercial")
        End Set
    End Property
    Private _primaComercial As Global.System.Nullable(Of Global.System.Double)

    ''' <summary>
    ''' No hay documentación disponible en el metamodelo.
    ''' </summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <Global.System.Runtime.Serialization.DataMemberAttribute()>
    Public Property bonificacionRecargo() As Global.System.Nullable(Of Global.System.Double)
        Get
            ' Same Double pattern; Nothing and 0 remain distinct stored states.
            Return Me._bonificacionRecargo
        End Get
        Set(value As Global.System.Nullable(Of Global.System.Double))
            Me.ReportPropertyChanging("bonificacionRecargo")
            Me._bonificacionRecargo = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "bonificacionRecargo")
            Me.ReportPropertyChanged("bonificacionRecargo")
        End Set
    End Property
    Private _bonificacionRecargo As Global.System.Nullable(Of Global.System.Double)

    ''' <summary>
    ''' No hay documentación disponible en el metamodelo.
    ''' </summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <Global.System.Runtime.Serialization.DataMemberAttribute()>
    Public Property primaComercialNeta() As Global.System.Nullable(Of Global.System.Double)
        Get
            ' Stored, not computed: reading it never recalculates anything from primaComercial or
            ' bonificacionRecargo.
            Return Me._primaComercialNeta
        End Get
        Set(value As Global.System.Nullable(Of Global.System.Double))
            Me.ReportPropertyChanging("primaComercialNeta")
            Me._primaComercialNeta = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "primaComercialNeta")
            Me.ReportPropertyChanged("primaComercialNeta")
        End Set
    End Property
    Private _primaComercialNeta As Global.System.Nullable(Of Global.System.Double)

    ''' <summary>
    ''' No hay documentación disponible en el metamodelo.
    ''' </summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <Global.System.Runtime.Serialization.DataMemberAttribute()>
    Public Property recargoFLCCS() As Global.System.Nullable(Of Global.System.Double)
        Get
            ' Same nullable Double pattern as the amounts above, stored as given.
            Return Me._recargoFLCCS
        End Get
        Set(value As Global.System.Nullable(Of Global.System.Double))
            Me.ReportPropertyChanging("recargoFLCCS")
            Me._recargoFLCCS = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "recargoFLCCS")
            Me.ReportPropertyChanged("recargoFLCCS")
        End Set
    End Property
    Private _recargoFLCCS As Global.System.Nullable(Of Global.System.Double)

    ''' <summary>
    ''' No hay documentación disponible en el metamodelo.
    ''' </summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <Global.System.Runtime.Serialization.DataMemberAttribute()>
    Public Property recargoPrima() As Global.System.Nullable(Of Global.System.Double)
        Get
            ' Same nullable Double pattern; no range check, so negative amounts are kept.
            Return Me._recargoPrima
        End Get
        Set(value As Global.System.Nullable(Of Global.System.Double))
            Me.ReportPropertyChanging("recargoPrima")
            Me._recargoPrima = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "recargoPrima")
            Me.ReportPropertyChanged("recargoPrima")
        End Set
    End Property
    Private _recargoPrima As Global.System.Nullable(Of Global.System.Double)

    ''' <summary>
    ''' No hay documentación disponible en el metamodelo.
    ''' </summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <Global.System.Runtime.Serialization.DataMemberAttribute()>
    Public Property subvencionENESA() As Global.System.Nullable(Of Global.System.Double)
        Get
            ' Same nullable Double pattern, stored as given.
            Return Me._subvencionENESA
        End Get
        Set(value As Global.System.Nullable(Of Global.System.Double))
            Me.ReportPropertyChanging("subvencionENESA")
            Me._subvencionENESA = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "subvencionENESA")
            Me.ReportPropertyChanged("subvencionENESA")
        End Set
    End Property
    Private _subvencionENESA As Global.System.Nullable(Of Global.System.Double)

    ''' <summary>
    ''' No hay documentación disponible en el metamodelo.
    ''' </summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <Global.System.Runtime.Serialization.DataMemberAttribute()>
    Public Property subvencionCCAA() As Global.System.Nullable(Of Global.System.Double)
        Get
            ' Same nullable Double pattern, stored as given.
            Return Me._subvencionCCAA
        End Get
        Set(value As Global.System.Nullable(Of Global.System.Double))
            Me.ReportPropertyChanging("subvencionCCAA")
            Me._subvencionCCAA = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "subvencionCCAA")
            Me.ReportPropertyChanged("subvencionCCAA")
        End Set
    End Property
    Private _subvencionCCAA As Global.System.Nullable(Of Global.System.Double)

    ''' <summary>
    ''' No hay documentación disponible en el metamodelo.
    ''' </summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <Global.System.Runtime.Serialization.DataMemberAttribute()>
    Public Property aCargoTomador() As Global.System.Nullable(Of Global.System.Double)
        Get
            ' Same nullable Double pattern, stored as given; no link to the subsidy columns is
            ' kept here.
            Return Me._aCargoTomador
        End Get
        Set(value As Global.System.Nullable(Of Global.System.Double))
            Me.ReportPropertyChanging("aCargoTomador")
            Me._aCargoTomador = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "aCargoTomador")
            Me.ReportPropertyChanged("aCargoTomador")
        End Set
    End Property
    Private _aCargoTomador As Global.System.Nullable(Of Global.System.Double)

    ''' <summary>
    ''' No hay documentación disponible en el metamodelo.
    ''' </summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <Global.System.Runtime.Serialization.DataMemberAttribute()>
    Public Property segunAgroSeguro() As Global.System.Nullable(Of Global.System.Double)
        Get
            ' Same nullable Double pattern, stored as given.
            Return Me._segunAgroSeguro
        End Get
        Set(value As Global.System.Nullable(Of Global.System.Double))
            Me.ReportPropertyChanging("segunAgroSeguro")
            Me._segunAgroSeguro = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "segunAgroSeguro")
            Me.ReportPropertyChanged("segunAgroSeguro")
        End Set
    End Property
    Private _segunAgroSeguro As Global.System.Nullable(Of Global.System.Double)

    ''' <summary>
    ''' No hay documentación disponible en el metamodelo.
    ''' </summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <Global.System.Runtime.Serialization.DataMemberAttribute()>
    Public Property diferencia() As Global.System.Nullable(Of Global.System.Double)
        Get
            ' diferencia is a stored column; no getter here computes it from the amounts around
            ' it, so it changes only when assigned.
            Return Me._diferencia
        End Get
        Set(value As Global.System.Nullable(Of Global.System.Double))
            Me.ReportPropertyChanging("diferencia")
            Me._diferencia = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "diferencia")
            Me.ReportPropertyChanged("diferencia")
        End Set
    End Property
    Private _diferencia As Global.System.Nullable(Of Global.System.Double)

    ''' <summary>
    ''' No hay documentación disponible en el metamodelo.
    ''' </summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <Global.System.Runtime.Serialization.DataMemberAttribute()>
    Public Property observaciones() As Global.System.String
        Get
            Return Me._observaciones
        End Get
        Set(value As Global.System.String)
            Me.ReportPropertyChanging("observaciones")
            ' Free text allowing Nothing; no length is checked here.
            Me._observaciones = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, True, "observaciones")
            Me.ReportPropertyChanged("observaciones")
        End Set
    End Property
    Private _observaciones As Global.System.String

    ''' <summary>
    ''' No hay documentación disponible en el metamodelo.
    ''' </summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <Global.System.Runtime.Serialization.DataMemberAttribute()>
    Public Property gastoGestionInterna() As Global.System.Nullable(Of Global.System.Double)
        Get
            ' Same nullable Double pattern, stored as given.
            Return Me._gastoGestionInterna
        End Get
        Set(value As Global.System.Nullable(Of Global.System.Double))
            Me.ReportPropertyChanging("gastoGestionInterna")
            Me._gastoGestionInterna = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "gastoGestionInterna")
            Me.ReportPropertyChanged("gastoGestionInterna")
        End Set
    End Property
    Private _gastoGestionInterna As Global.System.Nullable(Of Global.System.Double)

    ''' <summary>
    ''' No hay documentación disponible en el metamodelo.
    ''' </summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <Global.System.Runtime.Serialization.DataMemberAttribute()>
    Public Property comisionesIncentivoAgente() As Global.System.Nullable(Of Global.System.Double)
        Get
            ' The comisiones columns share the nullable Double pattern and are independent of one
            ' another.
            Return Me._comisionesIncentivoAgente
        End Get
        Set(value As Global.System.Nullable(Of Global.System.Double))
            Me.ReportPropertyChanging("comisionesIncentivoAgente")
            Me._comisionesIncentivoAgente = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "comisionesIncentivoAgente")
            Me.ReportPropertyChanged("comisionesIncentivoAgente")
        End Set
    End Property
    Private _comisionesIncentivoAgente As Global.System.Nullable(Of Global.System.Double)

    ''' <summary>
    ''' No hay documentación disponible en el metamodelo.
    ''' </summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <Global.System.Runtime.Serialization.DataMemberAttribute()>
    Public Property comisionesComisionAgente() As Global.System.Nullable(Of Global.System.Double)
        Get
            ' Same nullable Double pattern; stored as given.
            Return Me._comisionesComisionAgente
        End Get
        Set(value As Global.System.Nullable(Of Global.System.Double))
            Me.ReportPropertyChanging("comisionesComisionAgente")
            Me._comisionesComisionAgente = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "comisionesComisionAgente")
            Me.ReportPropertyChanged("comisionesComisionAgente")
        End Set
    End Property
    Private _comisionesComisionAgente As Global.System.Nullable(Of Global.System.Double)

    ''' <summary>
    ''' No hay documentación disponible en el metamodelo.
    ''' </summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <Global.System.Runtime.Serialization.DataMemberAttribute()>
    Public Property comisionesIncentivoSeltefen() As Global.System.Nullable(Of Global.System.Double)
        Get
            ' Same nullable Double pattern; stored as given.
            Return Me._comisionesIncentivoSeltefen
        End Get
        Set(value As Global.System.Nullable(Of Global.System.Double))
            Me.ReportPropertyChanging("comisionesIncentivoSeltefen")
            Me._comisionesIncentivoSeltefen = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "comisionesIncentivoSeltefen")
            Me.ReportPropertyChanged("comisionesIncentivoSeltefen")
        End Set
    End Property
    Private _comisionesIncentivoSeltefen As Global.System.Nullable(Of Global.System.Double)

    ''' <summary>
    ''' No hay documentación disponible en el metamodelo.
    ''' </summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <Global.System.Runtime.Serialization.DataMemberAttribute()>
    Public Property comisionesComisionSeltefen() As Global.System.Nullable(Of Global.System.Double)
        Get
            ' Same nullable Double pattern; stored as given.
            Return Me._comisionesComisionSeltefen
        End Get
        Set(value As Global.System.Nullable(Of Global.System.Double))
            Me.ReportPropertyChanging("comisionesComisionSeltefen")
            Me._comisionesComisionSeltefen = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "comisionesComisionSeltefen")
            Me.ReportPropertyChanged("comisionesComisionSeltefen")
        End Set
    End Property
    Private _comisionesComisionSeltefen As Global.System.Nullable(Of Global.System.Double)

    ''' <summary>
    ''' No hay documentación disponible en el metamodelo.
    ''' </summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <Global.System.Runtime.Serialization.DataMemberAttribute()>
    Public Property comisionesNIFNuevo() As Global.System.Nullable(Of Global.System.Double)
        Get
            ' Same nullable Double pattern; stored as given.
            Return Me._comisionesNIFNuevo
        End Get
        Set(value As Global.System.Nullable(Of Global.System.Double))
            Me.ReportPropertyChanging("comisionesNIFNuevo")
            Me._comisionesNIFNuevo = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "comisionesNIFNuevo")
            Me.ReportPropertyChanged("comisionesNIFNuevo")
        End Set
    End Property
    Private _comisionesNIFNuevo As Global.System.Nullable(Of Global.System.Double)

    ''' <summary>
    ''' No hay documentación disponible en el metamodelo.
    ''' </summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <Global.System.Runtime.Serialization.DataMemberAttribute()>
    Public Property comisionesTomadorPropio() As Global.System.Nullable(Of Global.System.Double)
        Get
            ' Same nullable Double pattern; stored as given.
            Return Me._comisionesTomadorPropio
        End Get
        Set(value As Global.System.Nullable(Of Global.System.Double))
            Me.ReportPropertyChanging("comisionesTomadorPropio")
            Me._comisionesTomadorPropio = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "comisionesTomadorPropio")
            Me.ReportPropertyChanged("comisionesTomadorPropio")
        End Set
    End Property
    Private _comisionesTomadorPropio As Global.System.Nullable(Of Global.System.Double)

    ''' <summary>
    ''' No hay documentación disponible en el metamodelo.
    ''' </summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <Global.System.Runtime.Serialization.DataMemberAttribute()>
    Public Property totalComisiones() As Global.System.Nullable(Of Global.System.Double)
        Get
            ' totalComisiones is its own stored column; this class does not sum the comisiones
            ' columns into it, so a change to any of them leaves the total as it was.
            Return Me._totalComisiones
        End Get
        Set(value As Global.System.Nullable(Of Global.System.Double))
            Me.ReportPropertyChanging("totalComisiones")
            Me._totalComisiones = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "totalComisiones")
            Me.ReportPropertyChanged("totalComisiones")
        End Set
    End Property
    Private _totalComisiones As Global.System.Nullable(Of Global.System.Double)

    ''' <summary>
    ''' No hay documentación disponible en el metamodelo.
    ''' </summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <Global.System.Runtime.Serialization.DataMemberAttribute()>
    Public Property previstasIncentivoAgente() As Global.System.Nullable(Of Global.System.Double)
        Get
            ' The previstas columns mirror the comisiones group in shape: nullable Doubles, each
            ' set on its own.
            Return Me._previstasIncentivoAgente
        End Get
        Set(value As Global.System.Nullable(Of Global.System.Double))
            Me.ReportPropertyChanging("previstasIncentivoAgente")
            Me._previstasIncentivoAgente = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "previstasIncentivoAgente")
            Me.ReportPropertyChanged("previstasIncentivoAgente")
        End Set
    End Property
    Private _previstasIncentivoAgente As Global.System.Nullable(Of Global.System.Double)

    ''' <summary>
    ''' No hay documentación disponible en el metamodelo.
    ''' </summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <Global.System.Runtime.Serialization.DataMemberAttribute()>
    Public Property previstasComisionAgente() As Global.System.Nullable(Of Global.System.Double)
        Get
            ' Same nullable Double pattern; stored as given.
            Return Me._previstasComisionAgente
        End Get
        Set(value As Global.System.Nullable(Of Global.System.Double))
            Me.ReportPropertyChanging("previstasComisionAgente")
            Me._previstasComisionAgente = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "previstasComisionAgente")
            Me.ReportPropertyChanged("previstasComisionAgente")
        End Set
    End Property
    Private _previstasComisionAgente As Global.System.Nullable(Of Global.System.Double)

    ''' <summary>
    ''' No hay documentación disponible en el metamodelo.
    ''' </summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <Global.System.Runtime.Serialization.DataMemberAttribute()>
    Public Property previstasIncentivoSeltefen() As Global.System.Nullable(Of Global.System.Double)
        Get
            ' Same nullable Double pattern; stored as given.
            Return Me._previstasIncentivoSeltefen
        End Get
        Set(value As Global.System.Nullable(Of Global.System.Double))
            Me.ReportPropertyChanging("previstasIncentivoSeltefen")
            Me._previstasIncentivoSeltefen = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "previstasIncentivoSeltefen")
            Me.ReportPropertyChanged("previstasIncentivoSeltefen")
        End Set
    End Property
    Private _previstasIncentivoSeltefen As Global.System.Nullable(Of Global.System.Double)

    ''' <summary>
    ''' No hay documentación disponible en el metamodelo.
    ''' </summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <Global.System.Runtime.Serialization.DataMemberAttribute()>
    Public Property previstasComisionSeltefen() As Global.System.Nullable(Of Global.System.Double)
        Get
            ' Same nullable Double pattern; stored as given.
            Return Me._previstasComisionSeltefen
        End Get
        Set(value As Global.System.Nullable(Of Global.System.Double))
            Me.ReportPropertyChanging("previstasComisionSeltefen")
            Me._previstasComisionSeltefen = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "previstasComisionSeltefen")
            Me.ReportPropertyChanged("previstasComisionSeltefen")
        End Set
    End Property
    Private _previstasComisionSeltefen As Global.System.Nullable(Of Global.System.Double)

    ''' <summary>
    ''' No hay documentación disponible en el metamodelo.
    ''' </summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <Global.System.Runtime.Serialization.DataMemberAttribute()>
    Public Property previstasNIFNuevo() As Global.System.Nullable(Of Global.System.Double)
        Get
            ' Same nullable Double pattern; stored as given.
            Return Me._previstasNIFNuevo
        End Get
        Set(value As Global.System.Nullable(Of Global.System.Double))
            Me.ReportPropertyChanging("previstasNIFNuevo")
            Me._previstasNIFNuevo = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "previstasNIFNuevo")
            Me.ReportPropertyChanged("previstasNIFNuevo")
        End Set
    End Property
    Private _previstasNIFNuevo As Global.System.Nullable(Of Global.System.Double)

    ''' <summary>
    ''' No hay documentación disponible en el metamodelo.
    ''' </summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <Global.System.Runtime.Serialization.DataMemberAttribute()>
    Public Property previstasTomadorPropio() As Global.System.Nullable(Of Global.System.Double)
        Get
            ' Same nullable Double pattern; stored as given.
            Return Me._previstasTomadorPropio
        End Get
        Set(value As Global.System.Nullable(Of Global.System.Double))
            Me.ReportPropertyChanging("previstasTomadorPropio")
            Me._previstasTomadorPropio = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "previstasTomadorPropio")
            Me.ReportPropertyChanged("previstasTomadorPropio")
        End Set
    End Property
    Private _previstasTomadorPropio As Global.System.Nullable(Of Global.System.Double)

    ''' <summary>
    ''' No hay documentación disponible en el metamodelo.
    ''' </summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <Global.System.Runtime.Serialization.DataMemberAttribute()>
    Public Property totalPrevistas() As Global.System.Nullable(Of Global.System.Double)
        Get
            ' Like totalComisiones, totalPrevistas is stored as assigned and never summed from the
            ' previstas columns here.
            Return Me._totalPrevistas
        End Get
        Set(value As Global.System.Nullable(Of Global.System.Double))
            Me.ReportPropertyChanging("totalPrevistas")
            Me._totalPrevistas = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "totalPrevistas")
            Me.ReportPropertyChanged("totalPrevistas")
        End Set
    End Property
    Private _totalPrevistas As Global.System.Nullable(Of Global.System.Double)

    ''' <summary>
    ''' No hay documentación disponible en el metamodelo.
    ''' </summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <Global.System.Runtime.Serialization.DataMemberAttribute()>
    Public Property idSubagente() As Global.System.Nullable(Of Global.System.Int32)
        Get
            ' The stored subagent id. idSubAgente_Especial returns it unchanged except for the
            ' special agent code, so code that needs the adjusted id must read that property
            ' rather than this one.
            Return Me._idSubagente
        End Get
        Set(value As Global.System.Nullable(Of Global.System.Int32))
            Me.ReportPropertyChanging("idSubagente")
            Me._idSubagente = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "idSubagente")
            Me.ReportPropertyChanged("idSubagente")
        End Set
    End Property
    Private _idSubagente As Global.System.Nullable(Of Global.System.Int32)

    ''' <summary>
    ''' No hay documentación disponible en el metamodelo.
    ''' </summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <Global.System.Runtime.Serialization.DataMemberAttribute()>
    Public Property emailAsegurado() As Global.System.String
        Get
            ' Stored as given; no format check is made on the address text.
            Return Me._emailAsegurado
        End Get
        Set(value As Global.System.String)
            Me.ReportPropertyChanging("emailAsegurado")
            Me._emailAsegurado = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, True, "emailAsegurado")
            Me.ReportPropertyChanged("emailAsegurado")
        End Set
    End Property
    Private _emailAsegurado As Global.System.String

    ''' <summary>
    ''' No hay documentación disponible en el metamodelo.
    ''' </summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <Global.System.Runtime.Serialization.DataMemberAttribute()>
    Public Property telefono1Asegurado() As Global.System.String
        Get
            ' Two independent phone slots; neither is required, and nothing moves a value from the
            ' second into the first.
            Return Me._telefono1Asegurado
        End Get
        Set(value As Global.System.String)
            Me.ReportPropertyChanging("telefono1Asegurado")
            Me._telefono1Asegurado = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, True, "telefono1Asegurado")
            Me.ReportPropertyChanged("telefono1Asegurado")
        End Set
    End Property
    Private _telefono1Asegurado As Global.System.String

    ''' <summary>
    ''' No hay documentación disponible en el metamodelo.
    ''' </summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <Global.System.Runtime.Serialization.DataMemberAttribute()>
    Public Property telefono2Asegurado() As Global.System.String
        Get
            ' Same text pattern as telefono1Asegurado, stored as given.
            Return Me._telefono2Asegurado
        End Get
        Set(value As Global.System.String)
            Me.ReportPropertyChanging("telefono2Asegurado")
            Me._telefono2Asegurado = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, True, "telefono2Asegurado")
            Me.ReportPropertyChanged("telefono2Asegurado")
        End Set
    End Property
    Private _telefono2Asegurado As Global.System.String

    ''' <summary>
    ''' No hay documentación disponible en el metamodelo.
    ''' </summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <Global.System.Runtime.Serialization.DataMemberAttribute()>
    Public Property anoContable() As Global.System.Nullable(Of Global.System.Int32)
        Get
            ' No range is checked here, so any integer or Nothing is accepted.
            Return Me._anoContable
        End Get
        Set(value As Global.System.Nullable(Of Global.System.Int32))
            Me.ReportPropertyChanging("anoContable")
            Me._anoContable = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "anoContable")
            Me.ReportPropertyChanged("anoContable")
        End Set
    End Property
    Private _anoContable As Global.System.Nullable(Of Global.System.Int32)

    ''' <summary>
    ''' No hay documentación disponible en el metamodelo.
    ''' </summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <Global.System.Runtime.Serialization.DataMemberAttribute()>
    Public Property trimestreContable() As Global.System.Nullable(Of Global.System.Int32)
        Get
            ' No range is checked here either; the value is not tied to any date column of the
            ' policy.
            Return Me._trimestreContable
        End Get
        Set(value As Global.System.Nullable(Of Global.System.Int32))
            Me.ReportPropertyChanging("trimestreContable")
            Me._trimestreContable = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "trimestreContable")
            Me.ReportPropertyChanged("trimestreContable")
        End Set
    End Property
    Private _trimestreContable As Global.System.Nullable(Of Global.System.Int32)

    ''' <summary>
    ''' No hay documentación disponible en el metamodelo.
    ''' </summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <Global.System.Runtime.Serialization.DataMemberAttribute()>
    Public Property agenciaCompania() As Global.System.String
        Get
            ' Text stored as given, allowing Nothing.
            Return Me._agenciaCompania
        End Get
        Set(value As Global.System.String)
            Me.ReportPropertyChanging("agenciaCompania")
            Me._agenciaCompania = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, True, "agenciaCompania")
            Me.ReportPropertyChanged("agenciaCompania")
        End Set
    End Property
    Private _agenciaCompania As Global.System.String

    ''' <summary>
    ''' No hay documentación disponible en el metamodelo.
    ''' </summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <Global.System.Runtime.Serialization.DataMemberAttribute()>
    Public Property valorProduccion() As Global.System.Nullable(Of Global.System.Double)
        Get
            ' Same nullable Double pattern; stored as given.
            Return Me._valorProduccion
        End Get
        Set(value As Global.System.Nullable(Of Global.System.Double))
            Me.ReportPropertyChanging("valorProduccion")
            Me._valorProduccion = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "valorProduccion")
            Me.ReportPropertyChanged("valorProduccion")
        End Set
    End Property
    Private _valorProduccion As Global.System.Nullable(Of Global.System.Double)

    ''' <summary>
    ''' No hay documentación disponible en el metamodelo.
    ''' </summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <Global.System.Runtime.Serialization.DataMemberAttribute()>
    Public Property superficie() As Global.System.Nullable(Of Global.System.Double)
        Get
            ' superficie and hectareas are separate columns; nothing in this class keeps them
            ' equal.
            Return Me._superficie
        End Get
        Set(value As Global.System.Nullable(Of Global.System.Double))
            Me.ReportPropertyChanging("superficie")
            Me._superficie = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "superficie")
            Me.ReportPropertyChanged("superficie")
        End Set
    End Property
    Private _superficie As Global.System.Nullable(Of Global.System.Double)

    ''' <summary>
    ''' No hay documentación disponible en el metamodelo.
    ''' </summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <Global.System.Runtime.Serialization.DataMemberAttribute()>
    Public Property IBAN() As Global.System.String
        Get
            ' The account text is stored as assigned: no checksum, length or spacing check runs
            ' here, so any checking has to happen before assignment.
            Return Me._IBAN
        End Get
        Set(value As Global.System.String)
            Me.ReportPropertyChanging("IBAN")
            Me._IBAN = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, True, "IBAN")
            Me.ReportPropertyChanged("IBAN")
        End Set
    End Property
    Private _IBAN As Global.System.String

    ''' <summary>
    ''' No hay documentación disponible en el metamodelo.
    ''' </summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <Global.System.Runtime.Serialization.DataMemberAttribute()>
    Public Property IBAN2() As Global.System.String
        Get
            ' Second account slot, independent of IBAN and stored as given.
            Return Me._IBAN2
        End Get
        Set(value As Global.System.String)
            Me.ReportPropertyChanging("IBAN2")
            Me._IBAN2 = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, True, "IBAN2")
            Me.ReportPropertyChanged("IBAN2")
        End Set
    End Property
    Private _IBAN2 As Global.System.String

    ''' <summary>
    ''' No hay documentación disponible en el metamodelo.
    ''' </summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <Global.System.Runtime.Serialization.DataMemberAttribute()>
    Public Property IBAN3() As Global.System.String
        Get
            ' Third account slot, independent of the other two and stored as given.
            Return Me._IBAN3
        End Get
        Set(value As Global.System.String)
            Me.ReportPropertyChanging("IBAN3")
            Me._IBAN3 = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, True, "IBAN3")
            Me.ReportPropertyChanged("IBAN3")
        End Set
    End Property
    Private _IBAN3 As Global.System.String


#End Region

#Region "Navigation Properties"

    ''' <summary>
    ''' No hay documentación disponible en el metamodelo.
    ''' </summary>
    <Global.System.Xml.Serialization.XmlIgnoreAttribute(), Global.System.Xml.Serialization.SoapIgnoreAttribute(), Global.System.Runtime.Serialization.DataMemberAttribute(), Global.System.Data.Entity.Core.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("gestionseltefenModel", "actassiniestrosagrario_polizasagrario", "actassiniestrosagrario")>
    Public Property actassiniestrosagrario() As Global.System.Data.Entity.Core.Objects.DataClasses.EntityCollection(Of actassiniestrosagrario)
        Get
            ' Returns the EntityCollection the RelationshipManager keeps for this relationship;
            ' adding or removing items changes the relationship itself. Items appear only once
            ' loaded or attached. The attributes keep the collection out of XML and SOAP
            ' serialization but include it for the data contract serializer.
            Return CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of actassiniestrosagrario)("gestionseltefenModel.actassiniestrosagrario_polizasagrario", "actassiniestrosagrario")
        End Get
        Set(value As Global.System.Data.Entity.Core.Objects.DataClasses.EntityCollection(Of actassiniestrosagrario))
            ' Nothing is ignored, so the current collection stays in place; any other value goes
            ' to InitializeRelatedCollection, which lets a serializer hand in a collection it has
            ' already built.
            If (Not value Is Nothing) Then
                CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of actassiniestrosagrario)("gestionseltefenModel.actassiniestrosagrario_polizasagrario", "actassiniestrosagrario", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' No hay documentación disponible en el metamodelo.
    ''' </summary>
    <Global.System.Xml.Serialization.XmlIgnoreAttribute(), Global.System.Xml.Serialization.SoapIgnoreAttribute(), Global.System.Runtime.Serialization.DataMemberAttribute(), Global.System.Data.Entity.Core.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("gestionseltefenModel", "polizasagrario_Agente", "agentes")>
    Public Property agentes() As agentes
        Get
            ' Value is the related agentes entity, or Nothing when it is neither loaded nor set.
            ' CodNomAgente and idSubAgente_Especial both read it.
            Return CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of agentes)("gestionseltefenModel.polizasagrario_Agente", "agentes").Value
        End Get
        Set(value As agentes)
            ' Assigning an entity links it to this policy; assigning Nothing removes the link.
            CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of agentes)("gestionseltefenModel.polizasagrario_Agente", "agentes").Value = value
        End Set
    End Property

    ''' <summary>
    ''' No hay documentación disponible en el metamodelo.
    ''' </summary>
    <Global.System.ComponentModel.BrowsableAttribute(False), Global.System.Runtime.Serialization.DataMemberAttribute()>
    Public Property agentesReference() As Global.System.Data.Entity.Core.Objects.DataClasses.EntityReference(Of agentes)
        Get
            ' Returns the EntityReference wrapper itself, which offers members such as Load and
            ' IsLoaded, for example to load the agent before reading CodNomAgente.
            ' Browsable(False) hides it from property grids.
            Return CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of agentes)("gestionseltefenModel.polizasagrario_Agente", "agentes")
        End Get
        Set(value As Global.System.Data.Entity.Core.Objects.DataClasses.EntityReference(Of agentes))
            ' Same guard as the collection setters: Nothing leaves the current reference in place.
            If (Not value Is Nothing) Then
                CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of agentes)("gestionseltefenModel.polizasagrario_Agente", "agentes", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' No hay documentación disponible en el metamodelo.
    ''' </summary>
    <Global.System.Xml.Serialization.XmlIgnoreAttribute(), Global.System.Xml.Serialization.SoapIgnoreAttribute(), Global.System.Runtime.Serialization.DataMemberAttribute(), Global.System.Data.Entity.Core.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("gestionseltefenModel", "polizasagrario_colectivos", "colectivos")>
    Public Property colectivos() As colectivos
        Get
            ' The related colectivos entity, or Nothing when it is not loaded or set.
            Return CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of colectivos)("gestionseltefenModel.polizasagrario_colectivos", "colectivos").Value
        End Get
        Set(value As colectivos)
            CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of colectivos)("gestionseltefenModel.polizasagrario_colectivos", "colectivos").Value = value
        End Set
    End Property

    ''' <summary>
    ''' No hay documentación disponible en el metamodelo.
    ''' </summary>
    <Global.System.ComponentModel.BrowsableAttribute(False), Global.System.Runtime.Serialization.DataMemberAttribute()>
    Public Property colectivosReference() As Global.System.Data.Entity.Core.Objects.DataClasses.EntityReference(Of colectivos)
        Get
            ' Wrapper for the colectivos reference, used for explicit loading.
            Return CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of colectivos)("gestionseltefenModel.polizasagrario_colectivos", "colectivos")
        End Get
        Set(value As Global.System.Data.Entity.Core.Objects.DataClasses.EntityReference(Of colectivos))
            If (Not value Is Nothing) Then
                CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of colectivos)("gestionseltefenModel.polizasagrario_colectivos", "colectivos", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' No hay documentación disponible en el metamodelo.
    ''' </summary>
    <Global.System.Xml.Serialization.XmlIgnoreAttribute(), Global.System.Xml.Serialization.SoapIgnoreAttribute(), Global.System.Runtime.Serialization.DataMemberAttribute(), Global.System.Data.Entity.Core.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("gestionseltefenModel", "polizasagrario_cia", "companias")>
    Public Property companias() As companias
        Get
            ' The related companias entity, or Nothing when it is not loaded or set; idCia above
            ' is held separately.
            Return CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of companias)("gestionseltefenModel.polizasagrario_cia", "companias").Value
        End Get
        Set(value As companias)
            CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of companias)("gestionseltefenModel.polizasagrario_cia", "companias").Value = value
        End Set
    End Property

    ''' <summary>
    ''' No hay documentación disponible en el metamodelo.
    ''' </summary>
    <Global.System.ComponentModel.BrowsableAttribute(False), Global.System.Runtime.Serialization.DataMemberAttribute()>
    Public Property companiasReference() As Global.System.Data.Entity.Core.Objects.DataClasses.EntityReference(Of companias)
        Get
            ' Wrapper for the companias reference, used for explicit loading.
            Return CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of companias)("gestionseltefenModel.polizasagrario_cia", "companias")
        End Get
        Set(value As Global.System.Data.Entity.Core.Objects.DataClasses.EntityReference(Of companias))
            If (Not value Is Nothing) Then
                CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of companias)("gestionseltefenModel.polizasagrario_cia", "companias", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' No hay documentación disponible en el metamodelo.
    ''' </summary>
    <Global.System.Xml.Serialization.XmlIgnoreAttribute(), Global.System.Xml.Serialization.SoapIgnoreAttribute(), Global.System.Runtime.Serialization.DataMemberAttribute(), Global.System.Data.Entity.Core.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("gestionseltefenModel", "polizasagrario_direcciones_01_Asegurado", "direcciones")>
    Public Property direcciones() As direcciones
        Get
            ' Backs DireccionAsegurado. It is a different path from entidades1.direcciones1, which
            ' ProvinciaAsegurado uses.
            Return CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of direcciones)("gestionseltefenModel.polizasagrario_direcciones_01_Asegurado", "direcciones").Value
        End Get
        Set(value As direcciones)
            CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of direcciones)("gestionseltefenModel.polizasagrario_direcciones_01_Asegurado", "direcciones").Value = value
        End Set
    End Property

    ''' <summary>
    ''' No hay documentación disponible en el metamodelo.
    ''' </summary>
    <Global.System.ComponentModel.BrowsableAttribute(False), Global.System.Runtime.Serialization.DataMemberAttribute()>
    Public Property direccionesReference() As Global.System.Data.Entity.Core.Objects.DataClasses.EntityReference(Of direcciones)
        Get
            ' Wrapper for the direcciones reference, used for explicit loading.
            Return CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of direcciones)("gestionseltefenModel.polizasagrario_direcciones_01_Asegurado", "direcciones")
        End Get
        Set(value As Global.System.Data.Entity.Core.Objects.DataClasses.EntityReference(Of direcciones))
            If (Not value Is Nothing) Then
                CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of direcciones)("gestionseltefenModel.polizasagrario_direcciones_01_Asegurado", "direcciones", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' No hay documentación disponible en el metamodelo.
    ''' </summary>
    <Global.System.Xml.Serialization.XmlIgnoreAttribute(), Global.System.Xml.Serialization.SoapIgnoreAttribute(), Global.System.Runtime.Serialization.DataMemberAttribute(), Global.System.Data.Entity.Core.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("gestionseltefenModel", "documentospolizasagrario1", "documentospolizasagrario")>
    Public Property documentospolizasagrario() As Global.System.Data.Entity.Core.Objects.DataClasses.EntityCollection(Of documentospolizasagrario)
        Get
            ' The relationship name here, documentospolizasagrario1, does not follow the naming
            ' used by the other relationships; the string must match the model as written, or
            ' GetRelatedCollection throws.
            Return CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of documentospolizasagrario)("gestionseltefenModel.documentospolizasagrario1", "documentospolizasagrario")
        End Get
        Set(value As Global.System.Data.Entity.Core.Objects.DataClasses.EntityCollection(Of documentospolizasagrario))
            If (Not value Is Nothing) Then
                CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of documentospolizasagrario)("gestionseltefenModel.documentospolizasagrario1", "documentospolizasagrario", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' No hay documentación disponible en el metamodelo.
    ''' </summary>
    <Global.System.Xml.Serialization.XmlIgnoreAttribute(), Global.System.Xml.Serialization.SoapIgnoreAttribute(), Global.System.Runtime.Serialization.DataMemberAttribute(), Global.System.Data.Entity.Core.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("gestionseltefenModel", "polizasagrario_entidades_01_Tomador", "entidades")>
    Public Property entidades() As entidades
        Get
            ' Tomador side. It uses the same role name, "entidades", as entidades1, so the
            ' relationship name is the only thing separating the two parties.
            Return CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of entidades)("gestionseltefenModel.polizasagrario_entidades_01_Tomador", "entidades").Value
        End Get
        Set(value As entidades)
            CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of entidades)("gestionseltefenModel.polizasagrario_entidades_01_Tomador", "entidades").Value = value
        End Set
    End Property

    ''' <summary>
    ''' No hay documentación disponible en el metamodelo.
    ''' </summary>
    <Global.System.ComponentModel.BrowsableAttribute(False), Global.System.Runtime.Serialization.DataMemberAttribute()>
    Public Property entidadesReference() As Global.System.Data.Entity.Core.Objects.DataClasses.EntityReference(Of entidades)
        Get
            ' Wrapper for the Tomador reference, used for explicit loading.
            Return CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of entidades)("gestionseltefenModel.polizasagrario_entidades_01_Tomador", "entidades")
        End Get
        Set(value As Global.System.Data.Entity.Core.Objects.DataClasses.EntityReference(Of entidades))
            If (Not value Is Nothing) Then
                CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of entidades)("gestionseltefenModel.polizasagrario_entidades_01_Tomador", "entidades", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' No hay documentación disponible en el metamodelo.
    ''' </summary>
    <Global.System.Xml.Serialization.XmlIgnoreAttribute(), Global.System.Xml.Serialization.SoapIgnoreAttribute(), Global.System.Runtime.Serialization.DataMemberAttribute(), Global.System.Data.Entity.Core.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("gestionseltefenModel", "polizasagrario_entidades_02_asegurado", "entidades")>
    Public Property entidades1() As entidades
        Get
            ' Insured side, read by Asegurado and ProvinciaAsegurado; it must be loaded for those
            ' properties to return anything.
            Return CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of entidades)("gestionseltefenModel.polizasagrario_entidades_02_asegurado", "entidades").Value
        End Get
        Set(value As entidades)
            CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of entidades)("gestionseltefenModel.polizasagrario_entidades_02_asegurado", "entidades").Value = value
        End Set
    End Property

    ''' <summary>
    ''' No hay documentación disponible en el metamodelo.
    ''' </summary>
    <Global.System.ComponentModel.BrowsableAttribute(False), Global.System.Runtime.Serialization.DataMemberAttribute()>
    Public Property entidades1Reference() As Global.System.Data.Entity.Core.Objects.DataClasses.EntityReference(Of entidades)
        Get
            ' Wrapper for the insured reference. Loading it before ProvinciaAsegurado is read
            ' matters, and so does loading its direcciones1 reference.
            Return CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of entidades)("gestionseltefenModel.polizasagrario_entidades_02_asegurado", "entidades")
        End Get
        Set(value As Global.System.Data.Entity.Core.Objects.DataClasses.EntityReference(Of entidades))
            If (Not value Is Nothing) Then
                CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of entidades)("gestionseltefenModel.polizasagrario_entidades_02_asegurado", "entidades", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' No hay documentación disponible en el metamodelo.
    ''' </summary>
    <Global.System.Xml.Serialization.XmlIgnoreAttribute(), Global.System.Xml.Serialization.SoapIgnoreAttribute(), Global.System.Runtime.Serialization.DataMemberAttribute(), Global.System.Data.Entity.Core.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("gestionseltefenModel", "gestionespolizasagrario_polizasagrario", "gestionespolizasagrario")>
    Public Property gestionespolizasagrario() As Global.System.Data.Entity.Core.Objects.DataClasses.EntityCollection(Of gestionespolizasagrario)
        Get
            ' Collection of gestionespolizasagrario rows for this policy, filled only once loaded
            ' or attached.
            Return CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of gestionespolizasagrario)("gestionseltefenModel.gestionespolizasagrario_polizasagrario", "gestionespolizasagrario")
        End Get
        Set(value As Global.System.Data.Entity.Core.Objects.DataClasses.EntityCollection(Of gestionespolizasagrario))
            If (Not value Is Nothing) Then
                CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of gestionespolizasagrario)("gestionseltefenModel.gestionespolizasagrario_polizasagrario", "gestionespolizasagrario", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' No hay documentación disponible en el metamodelo.
    ''' </summary>
    <Global.System.Xml.Serialization.XmlIgnoreAttribute(), Global.System.Xml.Serialization.SoapIgnoreAttribute(), Global.System.Runtime.Serialization.DataMemberAttribute(), Global.System.Data.Entity.Core.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("gestionseltefenModel", "historicomisiones_polizasagrario", "historicocomisiones")>
    Public Property historicocomisiones() As Global.System.Data.Entity.Core.Objects.DataClasses.EntityCollection(Of historicocomisiones)
        Get
            ' The relationship name is spelt historicomisiones_polizasagrario, which differs from
            ' the role name historicocomisiones; each string must match the model exactly.
            Return CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of historicocomisiones)("gestionseltefenModel.historicomisiones_polizasagrario", "historicocomisiones")
        End Get
        Set(value As Global.System.Data.Entity.Core.Objects.DataClasses.EntityCollection(Of historicocomisiones))
            If (Not value Is Nothing) Then
                CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of historicocomisiones)("gestionseltefenModel.historicomisiones_polizasagrario", "historicocomisiones", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' No hay documentación disponible en el metamodelo.
    ''' </summary>
    <Global.System.Xml.Serialization.XmlIgnoreAttribute(), Global.System.Xml.Serialization.SoapIgnoreAttribute(), Global.System.Runtime.Serialization.DataMemberAttribute(), Global.System.Data.Entity.Core.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("gestionseltefenModel", "modificacionespolizasagrario_polizasagrario", "modificacionespolizasagrario")>
    Public Property modificacionespolizasagrario() As Global.System.Data.Entity.Core.Objects.DataClasses.EntityCollection(Of modificacionespolizasagrario)
        Get
            ' Collection of modificacionespolizasagrario rows for this policy, filled only once
            ' loaded or attached.
            Return CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of modificacionespolizasagrario)("gestionseltefenModel.modificacionespolizasagrario_polizasagrario", "modificacionespolizasagrario")
        End Get
        Set(value As Global.System.Data.Entity.Core.Objects.DataClasses.EntityCollection(Of modificacionespolizasagrario))
            If (Not value Is Nothing) Then
                CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of modificacionespolizasagrario)("gestionseltefenModel.modificacionespolizasagrario_polizasagrario", "modificacionespolizasagrario", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' No hay documentación disponible en el metamodelo.
    ''' </summary>
    <Global.System.Xml.Serialization.XmlIgnoreAttribute(), Global.System.Xml.Serialization.SoapIgnoreAttribute(), Global.System.Runtime.Serialization.DataMemberAttribute(), Global.System.Data.Entity.Core.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("gestionseltefenModel", "polizasagrario_planeslineas", "planeslineas")>
    Public Property planeslineas() As planeslineas
        Get
            ' The related planeslineas entity, or Nothing when it is not loaded or set;
            ' idPlanLinea is held separately.
            Return CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of planeslineas)("gestionseltefenModel.polizasagrario_planeslineas", "planeslineas").Value
        End Get
        Set(value As planeslineas)
            CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of planeslineas)("gestionseltefenModel.polizasagrario_planeslineas", "planeslineas").Value = value
        End Set
    End Property

    ''' <summary>
    ''' No hay documentación disponible en el metamodelo.
    ''' </summary>
    <Global.System.ComponentModel.BrowsableAttribute(False), Global.System.Runtime.Serialization.DataMemberAttribute()>
    Public Property planeslineasReference() As Global.System.Data.Entity.Core.Objects.DataClasses.EntityReference(Of planeslineas)
        Get
            ' Wrapper for the planeslineas reference, used for explicit loading.
            Return CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of planeslineas)("gestionseltefenModel.polizasagrario_planeslineas", "planeslineas")
        End Get
        Set(value As Global.System.Data.Entity.Core.Objects.DataClasses.EntityReference(Of planeslineas))
            If (Not value Is Nothing) Then
                CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of planeslineas)("gestionseltefenModel.polizasagrario_planeslineas", "planeslineas", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' No hay documentación disponible en el metamodelo.
    ''' </summary>
    <Global.System.Xml.Serialization.XmlIgnoreAttribute(), Global.System.Xml.Serialization.SoapIgnoreAttribute(), Global.System.Runtime.Serialization.DataMemberAttribute(), Global.System.Data.Entity.Core.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("gestionseltefenModel", "polizasagrario_subagente", "subagentes")>
    Public Property subagentes() As subagentes
        Get
            ' Backs the special branch of idSubAgente_Especial, which reads its Codigo; it must be
            ' loaded there.
            Return CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of subagentes)("gestionseltefenModel.polizasagrario_subagente", "subagentes").Value
        End Get
        Set(value As subagentes)
            CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of subagentes)("gestionseltefenModel.polizasagrario_subagente", "subagentes").Value = value
        End Set
    End Property

    ''' <summary>
    ''' No hay documentación disponible en el metamodelo.
    ''' </summary>
    <Global.System.ComponentModel.BrowsableAttribute(False), Global.System.Runtime.Serialization.DataMemberAttribute()>
    Public Property subagentesReference() As Global.System.Data.Entity.Core.Objects.DataClasses.EntityReference(Of subagentes)
        Get
            ' Wrapper for the subagentes reference; loading it before idSubAgente_Especial is read
            ' avoids a NullReferenceException on the special agent.
            Return CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of subagentes)("gestionseltefenModel.polizasagrario_subagente", "subagentes")
        End Get
        Set(value As Global.System.Data.Entity.Core.Objects.DataClasses.EntityReference(Of subagentes))
            If (Not value Is Nothing) Then
                CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of subagentes)("gestionseltefenModel.polizasagrario_subagente", "subagentes", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' No hay documentación disponible en el metamodelo.
    ''' </summary>
    <Global.System.Xml.Serialization.XmlIgnoreAttribute(), Global.System.Xml.Serialization.SoapIgnoreAttribute(), Global.System.Runtime.Serialization.DataMemberAttribute(), Global.System.Data.Entity.Core.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("gestionseltefenModel", "regularizacion_polizasagrario", "regularizacion")>
    Public Property regularizacion() As Global.System.Data.Entity.Core.Objects.DataClasses.EntityCollection(Of regularizacion)
        Get
            ' Collection of regularizacion rows for this policy, filled only once loaded or
            ' attached.
            Return CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of regularizacion)("gestionseltefenModel.regularizacion_polizasagrario", "regularizacion")
        End Get
        Set(value As Global.System.Data.Entity.Core.Objects.DataClasses.EntityCollection(Of regularizacion))
            ' Nothing is ignored here as in the other collection setters, so an assignment never
            ' clears the collection.
            If (Not value Is Nothing) Then
                CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of regularizacion)("gestionseltefenModel.regularizacion_polizasagrario", "regularizacion", value)
            End If
        End Set
    End Property

#End Region

End Class
