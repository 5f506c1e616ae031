' Defines an Entity Framework ObjectContext entity whose instances each hold one row of many flat
' columns: identifiers, dates, amounts, percentages and descriptive text. The shared factory fills
' the five non-nullable members, which together form the entity key, and every other value arrives
' through its own property setter. Each setter runs the same three steps, ReportPropertyChanging,
' StructuralObject.SetValidValue and ReportPropertyChanged, so the change tracker and any
' PropertyChanging or PropertyChanged listeners see each assignment. Only the five key setters
' skip those steps when the new value equals the current one. No member computes one value from
' another, so totals, percentages and id/text pairs are kept exactly as assigned.
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization

''' <summary>
''' EdmEntityType binds the class to the conceptual-model entity of the same name, so these names
''' must stay in step with the model. DataContract with IsReference set makes DataContractSerializer
''' write a shared instance once and refer to it afterwards, which keeps object identity in graphs.
''' Serializable lets field-walking formatters copy the private backing fields directly.
''' </summary>
<Serializable()>
<EdmEntityType(NamespaceName:="gestionseltefenModel", Name:="vf_recibosextendidos_dc")>
<DataContract(IsReference:=True)>
Public Class vf_recibosextendidos_dc
    Inherits EntityObject

#Region "Métodos de creación"
    ''' <summary>
    ''' Create a new vf_recibosextendidos_dc object.
    ''' </summary>
    ''' <param name="idRecibo">Initial value of the idRecibo property.</param>
    ''' <param name="idTipo">Initial value of the idTipo property.</param>
    ''' <param name="fechaEfecto">Initial value of the FechaEfecto property.</param>
    ''' <param name="fechaVencimiento">Initial value of the FechaVencimiento property.</param>
    ''' <param name="idPoliza">Initial value of the idPoliza property.</param>
    Public Shared Function Createvf_recibosextendidos_dc(idRecibo As Integer, idTipo As Integer, fechaEfecto As Date, fechaVencimiento As Date, idPoliza As Integer) As vf_recibosextendidos_dc
        ' Builds a detached instance with exactly the members declared non-nullable, which are
        ' also the five parts of the key, while every other property starts as Nothing. A caller
        ' that uses New directly instead gets 0 for the integer keys and Date.MinValue for the two
        ' date keys, and those defaults stand as key values unless set later.
        Dim vf_recibosextendidos_dc As New vf_recibosextendidos_dc()
        ' Each assignment goes through the guarded key setter. On a fresh object the backing field
        ' is 0, so passing idRecibo = 0 leaves the guard false and raises no notification, while
        ' 42 raises Changing and Changed. Either way the field ends up holding the argument.
        vf_recibosextendidos_dc.idRecibo = idRecibo
        vf_recibosextendidos_dc.idTipo = idTipo
        vf_recibosextendidos_dc.FechaEfecto = fechaEfecto
        vf_recibosextendidos_dc.FechaVencimiento = fechaVencimiento
        vf_recibosextendidos_dc.idPoliza = idPoliza
        ' The returned object is attached to no context. It reaches the store only after the
        ' caller adds it to one, and from then on the combination of the five key values
        ' identifies it.
        Return vf_recibosextendidos_dc
    End Function
#End Region

#Region "Propiedades primitivas"
    ''' <summary>
    ''' EntityKeyProperty True makes idRecibo one of five key members, with idTipo, FechaEfecto,
    ''' FechaVencimiento and idPoliza. Identity comes from the whole combination, so two objects
    ''' with equal idRecibo but different FechaEfecto are distinct entities.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMember()>
    Public Property idRecibo As Integer
        Get
            Return _idRecibo
        End Get
        Set(value As Integer)
            ' The equality guard appears on key members only. Entity Framework checks key changes
            ' on tracked entities inside ReportPropertyChanging, so re-assigning the current
            ' value, for example 7 over 7, never reaches that call. A different value, 7 to 8,
            ' does reach it, and that is where a tracked entity's key change is refused.
            If Not _idRecibo = value Then
                ' Changing must run before the field is written so the tracker can still read the
                ' current value as the original. Changed runs after the write so the member can be
                ' marked modified and PropertyChanged carries the new value. Swapping the two
                ' calls would record the new value as the original.
                ReportPropertyChanging("idRecibo")
                ' For an Integer, SetValidValue hands the value back unchanged, so any Integer is
                ' accepted and no range check applies to this key.
                _idRecibo = StructuralObject.SetValidValue(value, "idRecibo")
                ReportPropertyChanged("idRecibo")
            End If
        End Set
    End Property
    ''' <summary>
    ''' Starts at 0, so an object made with New has idRecibo 0 until the factory or the setter
    ''' assigns it. Binary serialization copies this field directly and bypasses the setter.
    ''' </summary>
    Private _idRecibo As Integer

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property NumeroRecibo As String
        Get
            Return _NumeroRecibo
        End Get
        Set(value As String)
            ' Non-key setters have no equality guard. Assigning the same text again still raises
            ' Changing and Changed, and on a tracked entity the member is then recorded as
            ' modified even though nothing differs.
            ReportPropertyChanging("NumeroRecibo")
            ' The True argument is the isNullable flag, so Nothing is stored as is; with False,
            ' SetValidValue would raise a constraint error on Nothing. No length or content check
            ' happens here.
            _NumeroRecibo = StructuralObject.SetValidValue(value, True, "NumeroRecibo")
            ReportPropertyChanged("NumeroRecibo")
        End Set
    End Property
    ''' <summary>
    ''' Starts as Nothing, so a new object reads back Nothing rather than an empty string until
    ''' something is assigned.
    ''' </summary>
    Private _NumeroRecibo As String

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property idAgente As Nullable(Of Integer)
        Get
            Return _idAgente
        End Get
        Set(value As Nullable(Of Integer))
            ' Nullable(Of Integer) setters treat Nothing as "no value", and SetValidValue passes
            ' both Nothing and any integer through. Because the setter is unguarded, writing
            ' Nothing over Nothing still counts as an assignment.
            ReportPropertyChanging("idAgente")
            _idAgente = StructuralObject.SetValidValue(value, "idAgente")
            ReportPropertyChanged("idAgente")
        End Set
    End Property
    Private _idAgente As Nullable(Of Integer)

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property idSubagente As Nullable(Of Integer)
        Get
            Return _idSubagente
        End Get
        Set(value As Nullable(Of Integer))
            ReportPropertyChanging("idSubagente")
            ' idSubagente is independent of idAgente, so the class lets a sub-agent id stand
            ' without an agent id and the reverse.
            _idSubagente = StructuralObject.SetValidValue(value, "idSubagente")
            ReportPropertyChanged("idSubagente")
        End Set
    End Property
    Private _idSubagente As Nullable(Of Integer)

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property idReciboAsociado As Nullable(Of Integer)
        Get
            Return _idReciboAsociado
        End Get
        Set(value As Nullable(Of Integer))
            ReportPropertyChanging("idReciboAsociado")
            ' idReciboAsociado is a plain nullable integer with no navigation property here.
            ' Nothing loads the row it names or checks that such a row exists, so setting 15
            ' stores 15 regardless of what the store holds.
            _idReciboAsociado = StructuralObject.SetValidValue(value, "idReciboAsociado")
            ReportPropertyChanged("idReciboAsociado")
        End Set
    End Property
    Private _idReciboAsociado As Nullable(Of Integer)

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property idTipoPago As Nullable(Of Integer)
        Get
            Return _idTipoPago
        End Get
        Set(value As Nullable(Of Integer))
            ReportPropertyChanging("idTipoPago")
            _idTipoPago = StructuralObject.SetValidValue(value, "idTipoPago")
            ReportPropertyChanged("idTipoPago")
        End Set
    End Property
    Private _idTipoPago As Nullable(Of Integer)

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property idRemesa As Nullable(Of Integer)
        Get
            Return _idRemesa
        End Get
        Set(value As Nullable(Of Integer))
            ReportPropertyChanging("idRemesa")
            _idRemesa = StructuralObject.SetValidValue(value, "idRemesa")
            ReportPropertyChanged("idRemesa")
        End Set
    End Property
    Private _idRemesa As Nullable(Of Integer)

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property idDuracion As Nullable(Of Integer)
        Get
            Return _idDuracion
        End Get
        Set(value As Nullable(Of Integer))
            ReportPropertyChanging("idDuracion")
            ' idDuracion is a bare nullable integer; nothing in this class reads it to work out
            ' FechaVencimiento or any other date.
            _idDuracion = StructuralObject.SetValidValue(value, "idDuracion")
            ReportPropertyChanged("idDuracion")
        End Set
    End Property
    Private _idDuracion As Nullable(Of Integer)

    ''' <summary>
    ''' Second of the five key members. Unlike most id columns it is a non-nullable Integer, which
    ''' is why the factory requires it.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMember()>
    Public Property idTipo As Integer
        Get
            Return _idTipo
        End Get
        Set(value As Integer)
            ' Same guard as idRecibo. Code that copies every field onto a tracked object therefore
            ' raises no events and hits no key-change check for keys that did not change.
            If Not _idTipo = value Then
                ReportPropertyChanging("idTipo")
                _idTipo = StructuralObject.SetValidValue(value, "idTipo")
                ReportPropertyChanged("idTipo")
            End If
        End Set
    End Property
    Private _idTipo As Integer

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property FechaExpedicion As Nullable(Of Date)
        Get
            Return _FechaExpedicion
        End Get
        Set(value As Nullable(Of Date))
            ReportPropertyChanging("FechaExpedicion")
            ' Nullable dates keep Nothing distinct from any real date. Unlike the key dates, they
            ' never default to Date.MinValue, so a blank column reads back as Nothing rather than
            ' a placeholder date.
            _FechaExpedicion = StructuralObject.SetValidValue(value, "FechaExpedicion")
            ReportPropertyChanged("FechaExpedicion")
        End Set
    End Property
    Private _FechaExpedicion As Nullable(Of Date)

    <EdmScalarProperty(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMember()>
    Public Property FechaEfecto As Date
        Get
            Return _FechaEfecto
        End Get
        Set(value As Date)
            ' The guard compares Date values by ticks. A value differing only in time of day
            ' counts as a change and raises events, while two values with equal ticks but
            ' different DateTimeKind compare equal and raise none.
            If Not _FechaEfecto = value Then
                ReportPropertyChanging("FechaEfecto")
                _FechaEfecto = StructuralObject.SetValidValue(value, "FechaEfecto")
                ReportPropertyChanged("FechaEfecto")
            End If
        End Set
    End Property
    ''' <summary>
    ''' Defaults to Date.MinValue, which the guard treats as an ordinary value, so passing
    ''' Date.MinValue to a fresh object is a no-op with no notifications.
    ''' </summary>
    Private _FechaEfecto As Date

    <EdmScalarProperty(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMember()>
    Public Property FechaVencimiento As Date
        Get
            Return _FechaVencimiento
        End Get
        Set(value As Date)
            ' Follows the same tick rule as FechaEfecto. The class does not check that
            ' FechaVencimiento falls on or after FechaEfecto, so a pair in either order is
            ' accepted.
            If Not _FechaVencimiento = value Then
                ReportPropertyChanging("FechaVencimiento")
                _FechaVencimiento = StructuralObject.SetValidValue(value, "FechaVencimiento")
                ReportPropertyChanged("FechaVencimiento")
            End If
        End Set
    End Property
    Private _FechaVencimiento As Date

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property FechaPago As Nullable(Of Date)
        Get
            Return _FechaPago
        End Get
        Set(value As Nullable(Of Date))
            ReportPropertyChanging("FechaPago")
            ' FechaPago is independent of idTipoPago and FechaRemesa; setting one leaves the
            ' others as they were.
            _FechaPago = StructuralObject.SetValidValue(value, "FechaPago")
            ReportPropertyChanged("FechaPago")
        End Set
    End Property
    Private _FechaPago As Nullable(Of Date)

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property FechaDevolucionBanco As Nullable(Of Date)
        Get
            Return _FechaDevolucionBanco
        End Get
        Set(value As Nullable(Of Date))
            ReportPropertyChanging("FechaDevolucionBanco")
            _FechaDevolucionBanco = StructuralObject.SetValidValue(value, "FechaDevolucionBanco")
            ReportPropertyChanged("FechaDevolucionBanco")
        End Set
    End Property
    Private _FechaDevolucionBanco As Nullable(Of Date)

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property idCausaDevolucion As Nullable(Of Integer)
        Get
            Return _idCausaDevolucion
        End Get
        Set(value As Nullable(Of Integer))
            ReportPropertyChanging("idCausaDevolucion")
            ' idCausaDevolucion is stored apart from FechaDevolucionBanco, so the class allows a
            ' cause without a date or a date without a cause.
            _idCausaDevolucion = StructuralObject.SetValidValue(value, "idCausaDevolucion")
            ReportPropertyChanged("idCausaDevolucion")
        End Set
    End Property
    Private _idCausaDevolucion As Nullable(Of Integer)

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property FechaBaja As Nullable(Of Date)
        Get
            Return _FechaBaja
        End Get
        Set(value As Nullable(Of Date))
            ReportPropertyChanging("FechaBaja")
            _FechaBaja = StructuralObject.SetValidValue(value, "FechaBaja")
            ReportPropertyChanged("FechaBaja")
        End Set
    End Property
    Private _FechaBaja As Nullable(Of Date)

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property idCausaBaja As Nullable(Of Integer)
        Get
            Return _idCausaBaja
        End Get
        Set(value As Nullable(Of Integer))
            ReportPropertyChanging("idCausaBaja")
            ' idCausaBaja and the CausaBaja text further down are separate columns. Changing this
            ' id does not refresh the text, so the two can disagree on this object.
            _idCausaBaja = StructuralObject.SetValidValue(value, "idCausaBaja")
            ReportPropertyChanged("idCausaBaja")
        End Set
    End Property
    Private _idCausaBaja As Nullable(Of Integer)

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property FechaFacturacion As Nullable(Of Date)
        Get
            Return _FechaFacturacion
        End Get
        Set(value As Nullable(Of Date))
            ReportPropertyChanging("FechaFacturacion")
            ' FechaFacturacion is not tied to idAsientoFacturacion; either can be set, cleared or
            ' left as Nothing without affecting the other.
            _FechaFacturacion = StructuralObject.SetValidValue(value, "FechaFacturacion")
            ReportPropertyChanged("FechaFacturacion")
        End Set
    End Property
    Private _FechaFacturacion As Nullable(Of Date)

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property FechaCartaRemesaCobroDirecto As Nullable(Of Date)
        Get
            Return _FechaCartaRemesaCobroDirecto
        End Get
        Set(value As Nullable(Of Date))
            ReportPropertyChanging("FechaCartaRemesaCobroDirecto")
            ' Each letter and print date from here to FechaImpresionRecibo is set on its own. None
            ' moves another date or idSituacion, so any sequencing among them comes from the
            ' calling code.
            _FechaCartaRemesaCobroDirecto = StructuralObject.SetValidValue(value, "FechaCartaRemesaCobroDirecto")
            ReportPropertyChanged("FechaCartaRemesaCobroDirecto")
        End Set
    End Property
    Private _FechaCartaRemesaCobroDirecto As Nullable(Of Date)

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property FechaCartaDevuelto As Nullable(Of Date)
        Get
            Return _FechaCartaDevuelto
        End Get
        Set(value As Nullable(Of Date))
            ReportPropertyChanging("FechaCartaDevuelto")
            _FechaCartaDevuelto = StructuralObject.SetValidValue(value, "FechaCartaDevuelto")
            ReportPropertyChanged("FechaCartaDevuelto")
        End Set
    End Property
    Private _FechaCartaDevuelto As Nullable(Of Date)

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property FechaCartaImperativoLegal As Nullable(Of Date)
        Get
            Return _FechaCartaImperativoLegal
        End Get
        Set(value As Nullable(Of Date))
            ReportPropertyChanging("FechaCartaImperativoLegal")
            _FechaCartaImperativoLegal = StructuralObject.SetValidValue(value, "FechaCartaImperativoLegal")
            ReportPropertyChanged("FechaCartaImperativoLegal")
        End Set
    End Property
    Private _FechaCartaImperativoLegal As Nullable(Of Date)

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property FechaCartaAvisoAgente As Nullable(Of Date)
        Get
            Return _FechaCartaAvisoAgente
        End Get
        Set(value As Nullable(Of Date))
            ReportPropertyChanging("FechaCartaAvisoAgente")
            _FechaCartaAvisoAgente = StructuralObject.SetValidValue(value, "FechaCartaAvisoAgente")
            ReportPropertyChanged("FechaCartaAvisoAgente")
        End Set
    End Property
    Private _FechaCartaAvisoAgente As Nullable(Of Date)

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property FechaCartaEnvioRecibo As Nullable(Of Date)
        Get
            Return _FechaCartaEnvioRecibo
        End Get
        Set(value As Nullable(Of Date))
            ReportPropertyChanging("FechaCartaEnvioRecibo")
            _FechaCartaEnvioRecibo = StructuralObject.SetValidValue(value, "FechaCartaEnvioRecibo")
            ReportPropertyChanged("FechaCartaEnvioRecibo")
        End Set
    End Property
    Private _FechaCartaEnvioRecibo As Nullable(Of Date)

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property FechaImpresionTalon As Nullable(Of Date)
        Get
            Return _FechaImpresionTalon
        End Get
        Set(value As Nullable(Of Date))
            ReportPropertyChanging("FechaImpresionTalon")
            _FechaImpresionTalon = StructuralObject.SetValidValue(value, "FechaImpresionTalon")
            ReportPropertyChanged("FechaImpresionTalon")
        End Set
    End Property
    Private _FechaImpresionTalon As Nullable(Of Date)

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property FechaImpresionRecibo As Nullable(Of Date)
        Get
            Return _FechaImpresionRecibo
        End Get
        Set(value As Nullable(Of Date))
            ReportPropertyChanging("FechaImpresionRecibo")
            _FechaImpresionRecibo = StructuralObject.SetValidValue(value, "FechaImpresionRecibo")
            ReportPropertyChanged("FechaImpresionRecibo")
        End Set
    End Property
    Private _FechaImpresionRecibo As Nullable(Of Date)

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property Observaciones As String
        Get
            Return _Observaciones
        End Get
        Set(value As String)
            ReportPropertyChanging("Observaciones")
            ' Follows the nullable string rule and accepts any length here, so any column limit
            ' the store has only shows up when changes are saved.
            _Observaciones = StructuralObject.SetValidValue(value, True, "Observaciones")
            ReportPropertyChanged("Observaciones")
        End Set
    End Property
    Private _Observaciones As String

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property PrimaNeta As Nullable(Of Double)
        Get
            Return _PrimaNeta
        End Get
        Set(value As Nullable(Of Double))
            ReportPropertyChanging("PrimaNeta")
            ' Amounts use Double, a binary floating type. A value such as 0.1 is held only
            ' approximately, so a sum of several amounts may differ from a stored total in the
            ' last digits, and comparing them with = can report a mismatch.
            _PrimaNeta = StructuralObject.SetValidValue(value, "PrimaNeta")
            ReportPropertyChanged("PrimaNeta")
        End Set
    End Property
    Private _PrimaNeta As Nullable(Of Double)

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property BonificacionORecargo As Nullable(Of Double)
        Get
            Return _BonificacionORecargo
        End Get
        Set(value As Nullable(Of Double))
            ReportPropertyChanging("BonificacionORecargo")
            _BonificacionORecargo = StructuralObject.SetValidValue(value, "BonificacionORecargo")
            ReportPropertyChanged("BonificacionORecargo")
        End Set
    End Property
    Private _BonificacionORecargo As Nullable(Of Double)

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property Consorcio As Nullable(Of Double)
        Get
            Return _Consorcio
        End Get
        Set(value As Nullable(Of Double))
            ReportPropertyChanging("Consorcio")
            _Consorcio = StructuralObject.SetValidValue(value, "Consorcio")
            ReportPropertyChanged("Consorcio")
        End Set
    End Property
    Private _Consorcio As Nullable(Of Double)

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property Impuesto As Nullable(Of Double)
        Get
            Return _Impuesto
        End Get
        Set(value As Nullable(Of Double))
            ReportPropertyChanging("Impuesto")
            _Impuesto = StructuralObject.SetValidValue(value, "Impuesto")
            ReportPropertyChanged("Impuesto")
        End Set
    End Property
    Private _Impuesto As Nullable(Of Double)

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property RecargoExterno As Nullable(Of Double)
        Get
            Return _RecargoExterno
        End Get
        Set(value As Nullable(Of Double))
            ReportPropertyChanging("RecargoExterno")
            _RecargoExterno = StructuralObject.SetValidValue(value, "RecargoExterno")
            ReportPropertyChanged("RecargoExterno")
        End Set
    End Property
    Private _RecargoExterno As Nullable(Of Double)

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property TotalRecibo As Nullable(Of Double)
        Get
            Return _TotalRecibo
        End Get
        Set(value As Nullable(Of Double))
            ReportPropertyChanging("TotalRecibo")
            ' TotalRecibo is whatever was assigned; no code here adds up PrimaNeta,
            ' BonificacionORecargo, Consorcio, Impuesto and RecargoExterno. Changing PrimaNeta
            ' from 100 to 120 leaves TotalRecibo at its previous value until the caller assigns a
            ' new one.
            _TotalRecibo = StructuralObject.SetValidValue(value, "TotalRecibo")
            ReportPropertyChanged("TotalRecibo")
        End Set
    End Property
    Private _TotalRecibo As Nullable(Of Double)

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property ComisionReciboPrimaNeta As Nullable(Of Double)
        Get
            Return _ComisionReciboPrimaNeta
        End Get
        Set(value As Nullable(Of Double))
            ReportPropertyChanging("ComisionReciboPrimaNeta")
            _ComisionReciboPrimaNeta = StructuralObject.SetValidValue(value, "ComisionReciboPrimaNeta")
            ReportPropertyChanged("ComisionReciboPrimaNeta")
        End Set
    End Property
    Private _ComisionReciboPrimaNeta As Nullable(Of Double)

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property PorcentajeReciboPrimaNeta As Nullable(Of Double)
        Get
            Return _PorcentajeReciboPrimaNeta
        End Get
        Set(value As Nullable(Of Double))
            ReportPropertyChanging("PorcentajeReciboPrimaNeta")
            ' Percentages are bare Doubles with no range check, so the class cannot tell whether
            ' 15 means fifteen percent or fifteen hundred. The scale is fixed only by the code
            ' that fills and reads the value, and ComisionReciboPrimaNeta is not derived from it.
            _PorcentajeReciboPrimaNeta = StructuralObject.SetValidValue(value, "PorcentajeReciboPrimaNeta")
            ReportPropertyChanged("PorcentajeReciboPrimaNeta")
        End Set
    End Property
    Private _PorcentajeReciboPrimaNeta As Nullable(Of Double)

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property TotalComision As Nullable(Of Double)
        Get
            Return _TotalComision
        End Get
        Set(value As Nullable(Of Double))
            ReportPropertyChanging("TotalComision")
            ' TotalComision is likewise stored as given and is not summed from ComisionAgente or
            ' any other commission member.
            _TotalComision = StructuralObject.SetValidValue(value, "TotalComision")
            ReportPropertyChanged("TotalComision")
        End Set
    End Property
    Private _TotalComision As Nullable(Of Double)

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property PorcentajeComisionAgente As Nullable(Of Double)
        Get
            Return _PorcentajeComisionAgente
        End Get
        Set(value As Nullable(Of Double))
            ReportPropertyChanging("PorcentajeComisionAgente")
            ' PorcentajeComisionAgente and ComisionAgente are set independently. A change to the
            ' rate does not recompute the amount, so a caller that updates one must also write the
            ' other.
            _PorcentajeComisionAgente = StructuralObject.SetValidValue(value, "PorcentajeComisionAgente")
            ReportPropertyChanged("PorcentajeComisionAgente")
        End Set
    End Property
    Private _PorcentajeComisionAgente As Nullable(Of Double)

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property ComisionAgente As Nullable(Of Double)
        Get
            Return _ComisionAgente
        End Get
        Set(value As Nullable(Of Double))
            ReportPropertyChanging("ComisionAgente")
            _ComisionAgente = StructuralObject.SetValidValue(value, "ComisionAgente")
            ReportPropertyChanged("ComisionAgente")
        End Set
    End Property
    Private _ComisionAgente As Nullable(Of Double)

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property ComisionSeltefenPrimaNeta As Nullable(Of Double)
        Get
            Return _ComisionSeltefenPrimaNeta
        End Get
        Set(value As Nullable(Of Double))
            ReportPropertyChanging("ComisionSeltefenPrimaNeta")
            _ComisionSeltefenPrimaNeta = StructuralObject.SetValidValue(value, "ComisionSeltefenPrimaNeta")
            ReportPropertyChanged("ComisionSeltefenPrimaNeta")
        End Set
    End Property
    Private _ComisionSeltefenPrimaNeta As Nullable(Of Double)

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property SeltefenRecargoExterno As Nullable(Of Double)
        Get
            Return _SeltefenRecargoExterno
        End Get
        Set(value As Nullable(Of Double))
            ReportPropertyChanging("SeltefenRecargoExterno")
            _SeltefenRecargoExterno = StructuralObject.SetValidValue(value, "SeltefenRecargoExterno")
            ReportPropertyChanged("SeltefenRecargoExterno")
        End Set
    End Property
    Private _SeltefenRecargoExterno As Nullable(Of Double)

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property SeltefenComisionConsorcio As Nullable(Of Double)
        Get
            Return _SeltefenComisionConsorcio
        End Get
        Set(value As Nullable(Of Double))
            ReportPropertyChanging("SeltefenComisionConsorcio")
            _SeltefenComisionConsorcio = StructuralObject.SetValidValue(value, "SeltefenComisionConsorcio")
            ReportPropertyChanged("SeltefenComisionConsorcio")
        End Set
    End Property
    Private _SeltefenComisionConsorcio As Nullable(Of Double)

    ''' <summary>
    ''' SeltefenComisionTotal is likewise stored as given, with no link to
    ''' SeltefenRecargoExterno, SeltefenComisionConsorcio or ComisionSeltefenPrimaNeta.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property SeltefenComisionTotal As Nullable(Of Double)
        Get
            Return _SeltefenComisionTotal
        End Get
        Set(value As Nullable(Of Double))
            ReportPropertyChanging("SeltefenComisionTotal")
            _SeltefenComisionTotal = StructuralObject.SetValidValue(value, "SeltefenComisionTotal")
            ReportPropertyChanged("SeltefenComisionTotal")
        End Set
    End Property
    Private _SeltefenComisionTotal As Nullable(Of Double)

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property IBAN As String
        Get
            Return _IBAN
        End Get
        Set(value As String)
            ReportPropertyChanging("IBAN")
            ' IBAN is free text passed through SetValidValue with isNullable True. The setter does
            ' no format or checksum validation, so any string is stored.
            _IBAN = StructuralObject.SetValidValue(value, True, "IBAN")
            ReportPropertyChanged("IBAN")
        End Set
    End Property
    Private _IBAN As String

    <EdmScalarProperty(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMember()>
    Public Property idPoliza As Integer
        Get
            Return _idPoliza
        End Get
        Set(value As Integer)
            ' Last of the five key members, guarded like the others. Each combination of the five
            ' values identifies one entity, so idPoliza alone does not single out an object.
            If Not _idPoliza = value Then
                ReportPropertyChanging("idPoliza")
                _idPoliza = StructuralObject.SetValidValue(value, "idPoliza")
                ReportPropertyChanged("idPoliza")
            End If
        End Set
    End Property
    Private _idPoliza As Integer

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property BaseComisionAgente As Nullable(Of Double)
        Get
            Return _BaseComisionAgente
        End Get
        Set(value As Nullable(Of Double))
            ReportPropertyChanging("BaseComisionAgente")
            ' BaseComisionAgente and PorcentajeBaseComisionAgente are held apart from
            ' ComisionAgente and PorcentajeComisionAgente; none of the four is computed from
            ' another here.
            _BaseComisionAgente = StructuralObject.SetValidValue(value, "BaseComisionAgente")
            ReportPropertyChanged("BaseComisionAgente")
        End Set
    End Property
    Private _BaseComisionAgente As Nullable(Of Double)

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property PorcentajeBaseComisionAgente As Nullable(Of Double)
        Get
            Return _PorcentajeBaseComisionAgente
        End Get
        Set(value As Nullable(Of Double))
            ReportPropertyChanging("PorcentajeBaseComisionAgente")
            _PorcentajeBaseComisionAgente = StructuralObject.SetValidValue(value, "PorcentajeBaseComisionAgente")
            ReportPropertyChanged("PorcentajeBaseComisionAgente")
        End Set
    End Property
    Private _PorcentajeBaseComisionAgente As Nullable(Of Double)

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property PorcentajeComisionPrevista As Nullable(Of Double)
        Get
            Return _PorcentajeComisionPrevista
        End Get
        Set(value As Nullable(Of Double))
            ReportPropertyChanging("PorcentajeComisionPrevista")
            _PorcentajeComisionPrevista = StructuralObject.SetValidValue(value, "PorcentajeComisionPrevista")
            ReportPropertyChanged("PorcentajeComisionPrevista")
        End Set
    End Property
    Private _PorcentajeComisionPrevista As Nullable(Of Double)

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property ComisionPrevista As Nullable(Of Double)
        Get
            Return _ComisionPrevista
        End Get
        Set(value As Nullable(Of Double))
            ReportPropertyChanging("ComisionPrevista")
            ' ComisionPrevista is not derived from PorcentajeComisionPrevista. With a base of 200
            ' and a percentage of 10, the property still returns whatever amount was last
            ' assigned, not 20.
            _ComisionPrevista = StructuralObject.SetValidValue(value, "ComisionPrevista")
            ReportPropertyChanged("ComisionPrevista")
        End Set
    End Property
    Private _ComisionPrevista As Nullable(Of Double)

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property idSituacion As Nullable(Of Integer)
        Get
            Return _idSituacion
        End Get
        Set(value As Nullable(Of Integer))
            ReportPropertyChanging("idSituacion")
            ' idSituacion and the Situacion text are separate members. Changing idSituacion from 2
            ' to 3 leaves Situacion unchanged on this object.
            _idSituacion = StructuralObject.SetValidValue(value, "idSituacion")
            ReportPropertyChanged("idSituacion")
        End Set
    End Property
    Private _idSituacion As Nullable(Of Integer)

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property FechaRecepcionCia As Nullable(Of Date)
        Get
            Return _FechaRecepcionCia
        End Get
        Set(value As Nullable(Of Date))
            ReportPropertyChanging("FechaRecepcionCia")
            _FechaRecepcionCia = StructuralObject.SetValidValue(value, "FechaRecepcionCia")
            ReportPropertyChanged("FechaRecepcionCia")
        End Set
    End Property
    Private _FechaRecepcionCia As Nullable(Of Date)

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property CodigoRecibo As String
        Get
            Return _CodigoRecibo
        End Get
        Set(value As String)
            ReportPropertyChanging("CodigoRecibo")
            ' Within this class, CodigoRecibo, NumeroRecibo and idRecibo are unrelated members.
            ' Only idRecibo takes part in the key, so two objects can share a CodigoRecibo.
            _CodigoRecibo = StructuralObject.SetValidValue(value, True, "CodigoRecibo")
            ReportPropertyChanged("CodigoRecibo")
        End Set
    End Property
    Private _CodigoRecibo As String

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property idAsientoFacturacion As Nullable(Of Integer)
        Get
            Return _idAsientoFacturacion
        End Get
        Set(value As Nullable(Of Integer))
            ReportPropertyChanging("idAsientoFacturacion")
            ' idAsientoFacturacion and idAsientoDevueltoBanco hold plain ids with no navigation
            ' properties, and FechaAsientoDevueltoBanco is set independently of the second one.
            _idAsientoFacturacion = StructuralObject.SetValidValue(value, "idAsientoFacturacion")
            ReportPropertyChanged("idAsientoFacturacion")
        End Set
    End Property
    Private _idAsientoFacturacion As Nullable(Of Integer)

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property idAsientoDevueltoBanco As Nullable(Of Integer)
        Get
            Return _idAsientoDevueltoBanco
        End Get
        Set(value As Nullable(Of Integer))
            ReportPropertyChanging("idAsientoDevueltoBanco")
            _idAsientoDevueltoBanco = StructuralObject.SetValidValue(value, "idAsientoDevueltoBanco")
            ReportPropertyChanged("idAsientoDevueltoBanco")
        End Set
    End Property
    Private _idAsientoDevueltoBanco As Nullable(Of Integer)

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property FechaAsientoDevueltoBanco As Nullable(Of Date)
        Get
            Return _FechaAsientoDevueltoBanco
        End Get
        Set(value As Nullable(Of Date))
            ReportPropertyChanging("FechaAsientoDevueltoBanco")
            _FechaAsientoDevueltoBanco = StructuralObject.SetValidValue(value, "FechaAsientoDevueltoBanco")
            ReportPropertyChanged("FechaAsientoDevueltoBanco")
        End Set
    End Property
    Private _FechaAsientoDevueltoBanco As Nullable(Of Date)

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property Compania As String
        Get
            Return _Compania
        End Get
        Set(value As String)
            ReportPropertyChanging("Compania")
            ' The descriptive strings from here on follow the same nullable string rule. The class
            ' keeps no id that ties Compania, CodigoCia, Ramo or FamiliaRamo back to another row.
            _Compania = StructuralObject.SetValidValue(value, True, "Compania")
            ReportPropertyChanged("Compania")
        End Set
    End Property
    Private _Compania As String

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property CodigoCia As String
        Get
            Return _CodigoCia
        End Get
        Set(value As String)
            ReportPropertyChanging("CodigoCia")
            _CodigoCia = StructuralObject.SetValidValue(value, True, "CodigoCia")
            ReportPropertyChanged("CodigoCia")
        End Set
    End Property
    Private _CodigoCia As String

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property Ramo As String
        Get
            Return _Ramo
        End Get
        Set(value As String)
            ReportPropertyChanging("Ramo")
            _Ramo = StructuralObject.SetValidValue(value, True, "Ramo")
            ReportPropertyChanged("Ramo")
        End Set
    End Property
    Private _Ramo As String

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property FamiliaRamo As String
        Get
            Return _FamiliaRamo
        End Get
        Set(value As String)
            ReportPropertyChanging("FamiliaRamo")
            _FamiliaRamo = StructuralObject.SetValidValue(value, True, "FamiliaRamo")
            ReportPropertyChanged("FamiliaRamo")
        End Set
    End Property
    Private _FamiliaRamo As String

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property Tomador As String
        Get
            Return _Tomador
        End Get
        Set(value As String)
            ReportPropertyChanging("Tomador")
            _Tomador = StructuralObject.SetValidValue(value, True, "Tomador")
            ReportPropertyChanged("Tomador")
        End Set
    End Property
    Private _Tomador As String

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property CIFTomador As String
        Get
            Return _CIFTomador
        End Get
        Set(value As String)
            ReportPropertyChanging("CIFTomador")
            ' CIFTomador, both phone fields and EmailTomador accept any string or Nothing. The
            ' setters do no format check, so any validation has to happen before assignment.
            _CIFTomador = StructuralObject.SetValidValue(value, True, "CIFTomador")
            ReportPropertyChanged("CIFTomador")
        End Set
    End Property
    Private _CIFTomador As String

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property Telefono1Tomador As String
        Get
            Return _Telefono1Tomador
        End Get
        Set(value As String)
            ReportPropertyChanging("Telefono1Tomador")
            _Telefono1Tomador = StructuralObject.SetValidValue(value, True, "Telefono1Tomador")
            ReportPropertyChanged("Telefono1Tomador")
        End Set
    End Property
    Private _Telefono1Tomador As String

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property Telefono2Tomador As String
        Get
            Return _Telefono2Tomador
        End Get
        Set(value As String)
            ReportPropertyChanging("Telefono2Tomador")
            _Telefono2Tomador = StructuralObject.SetValidValue(value, True, "Telefono2Tomador")
            ReportPropertyChanged("Telefono2Tomador")
        End Set
    End Property
    Private _Telefono2Tomador As String

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property EmailTomador As String
        Get
            Return _EmailTomador
        End Get
        Set(value As String)
            ReportPropertyChanging("EmailTomador")
            _EmailTomador = StructuralObject.SetValidValue(value, True, "EmailTomador")
            ReportPropertyChanged("EmailTomador")
        End Set
    End Property
    Private _EmailTomador As String

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property FechaMandato As Nullable(Of Date)
        Get
            Return _FechaMandato
        End Get
        Set(value As Nullable(Of Date))
            ReportPropertyChanging("FechaMandato")
            ' FechaMandato is a nullable date with no link to IBAN; either may be set without the
            ' other.
            _FechaMandato = StructuralObject.SetValidValue(value, "FechaMandato")
            ReportPropertyChanged("FechaMandato")
        End Set
    End Property
    Private _FechaMandato As Nullable(Of Date)

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property PlazoRetornoComision As Nullable(Of Integer)
        Get
            Return _PlazoRetornoComision
        End Get
        Set(value As Nullable(Of Integer))
            ReportPropertyChanging("PlazoRetornoComision")
            ' PlazoRetornoComision is a nullable Integer whose unit this class does not fix, and
            ' nothing here compares it with any date.
            _PlazoRetornoComision = StructuralObject.SetValidValue(value, "PlazoRetornoComision")
            ReportPropertyChanged("PlazoRetornoComision")
        End Set
    End Property
    Private _PlazoRetornoComision As Nullable(Of Integer)

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property CausaBaja As String
        Get
            Return _CausaBaja
        End Get
        Set(value As String)
            ReportPropertyChanging("CausaBaja")
            _CausaBaja = StructuralObject.SetValidValue(value, True, "CausaBaja")
            ReportPropertyChanged("CausaBaja")
        End Set
    End Property
    Private _CausaBaja As String

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property Situacion As String
        Get
            Return _Situacion
        End Get
        Set(value As String)
            ReportPropertyChanging("Situacion")
            _Situacion = StructuralObject.SetValidValue(value, True, "Situacion")
            ReportPropertyChanged("Situacion")
        End Set
    End Property
    Private _Situacion As String

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property TipoRecibo As String
        Get
            Return _TipoRecibo
        End Get
        Set(value As String)
            ReportPropertyChanging("TipoRecibo")
            _TipoRecibo = StructuralObject.SetValidValue(value, True, "TipoRecibo")
            ReportPropertyChanged("TipoRecibo")
        End Set
    End Property
    Private _TipoRecibo As String

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property NumeroPoliza As String
        Get
            Return _NumeroPoliza
        End Get
        Set(value As String)
            ReportPropertyChanging("NumeroPoliza")
            _NumeroPoliza = StructuralObject.SetValidValue(value, True, "NumeroPoliza")
            ReportPropertyChanged("NumeroPoliza")
        End Set
    End Property
    Private _NumeroPoliza As String

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property NumeroSuplemento As Nullable(Of Integer)
        Get
            Return _NumeroSuplemento
        End Get
        Set(value As Nullable(Of Integer))
            ReportPropertyChanging("NumeroSuplemento")
            ' NumeroSuplemento is numeric while NumeroPoliza is text, so they order differently.
            ' The integer 10 sorts after 9, whereas under ordinal comparison the string "10" sorts
            ' before "9".
            _NumeroSuplemento = StructuralObject.SetValidValue(value, "NumeroSuplemento")
            ReportPropertyChanged("NumeroSuplemento")
        End Set
    End Property
    Private _NumeroSuplemento As Nullable(Of Integer)

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property BienesAsegurados As String
        Get
            Return _BienesAsegurados
        End Get
        Set(value As String)
            ReportPropertyChanging("BienesAsegurados")
            _BienesAsegurados = StructuralObject.SetValidValue(value, True, "BienesAsegurados")
            ReportPropertyChanged("BienesAsegurados")
        End Set
    End Property
    Private _BienesAsegurados As String

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property Matricula As String
        Get
            Return _Matricula
        End Get
        Set(value As String)
            ReportPropertyChanging("Matricula")
            ' Matricula, BienesAsegurados and Coberturas are free text; this class neither parses
            ' nor splits them.
            _Matricula = StructuralObject.SetValidValue(value, True, "Matricula")
            ReportPropertyChanged("Matricula")
        End Set
    End Property
    Private _Matricula As String

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property Coberturas As String
        Get
            Return _Coberturas
        End Get
        Set(value As String)
            ReportPropertyChanging("Coberturas")
            _Coberturas = StructuralObject.SetValidValue(value, True, "Coberturas")
            ReportPropertyChanged("Coberturas")
        End Set
    End Property
    Private _Coberturas As String

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property CodigoAgente As String
        Get
            Return _CodigoAgente
        End Get
        Set(value As String)
            ReportPropertyChanging("CodigoAgente")
            ' CodigoAgente and Agente are text held apart from idAgente, as are CodigoSubAgente
            ' and SubAgente from idSubagente. Changing an id does not refresh either string.
            _CodigoAgente = StructuralObject.SetValidValue(value, True, "CodigoAgente")
            ReportPropertyChanged("CodigoAgente")
        End Set
    End Property
    Private _CodigoAgente As String

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property Agente As String
        Get
            Return _Agente
        End Get
        Set(value As String)
            ReportPropertyChanging("Agente")
            _Agente = StructuralObject.SetValidValue(value, True, "Agente")
            ReportPropertyChanged("Agente")
        End Set
    End Property
    Private _Agente As String

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property SubAgente As String
        Get
            Return _SubAgente
        End Get
        Set(value As String)
            ReportPropertyChanging("SubAgente")
            _SubAgente = StructuralObject.SetValidValue(value, True, "SubAgente")
            ReportPropertyChanged("SubAgente")
        End Set
    End Property
    Private _SubAgente As String

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property CodigoSubAgente As String
        Get
            Return _CodigoSubAgente
        End Get
        Set(value As String)
            ReportPropertyChanging("CodigoSubAgente")
            _CodigoSubAgente = StructuralObject.SetValidValue(value, True, "CodigoSubAgente")
            ReportPropertyChanged("CodigoSubAgente")
        End Set
    End Property
    Private _CodigoSubAgente As String

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property FechaLiquidacionCia As Nullable(Of Date)
        Get
            Return _FechaLiquidacionCia
        End Get
        Set(value As Nullable(Of Date))
            ReportPropertyChanging("FechaLiquidacionCia")
            _FechaLiquidacionCia = StructuralObject.SetValidValue(value, "FechaLiquidacionCia")
            ReportPropertyChanged("FechaLiquidacionCia")
        End Set
    End Property
    Private _FechaLiquidacionCia As Nullable(Of Date)

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property FechaDescobroCia As Nullable(Of Date)
        Get
            Return _FechaDescobroCia
        End Get
        Set(value As Nullable(Of Date))
            ReportPropertyChanging("FechaDescobroCia")
            _FechaDescobroCia = StructuralObject.SetValidValue(value, "FechaDescobroCia")
            ReportPropertyChanged("FechaDescobroCia")
        End Set
    End Property
    Private _FechaDescobroCia As Nullable(Of Date)

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property FechaRemesa As Nullable(Of Date)
        Get
            Return _FechaRemesa
        End Get
        Set(value As Nullable(Of Date))
            ReportPropertyChanging("FechaRemesa")
            ' FechaRemesa is separate from idRemesa, so the class allows a date without an id or
            ' an id without a date. Like every non-key setter, it raises Changing before the write
            ' and Changed after it.
            _FechaRemesa = StructuralObject.SetValidValue(value, "FechaRemesa")
            ReportPropertyChanged("FechaRemesa")
        End Set
    End Property
    ''' <summary>
    ''' Stays Nothing until assigned. Binary serialization copies this field directly, while
    ''' DataContractSerializer goes through the property setter above.
    ''' </summary>
    Private _FechaRemesa As Nullable(Of Date)

#End Region

End Class
