' Holds one vf_liquidacionesagentes_estadisticas entity from the gestionseltefenModel conceptual
' model as an Entity Framework EntityObject: one integer key plus nullable dates, Double amounts,
' integer and Boolean flags, and text values. Each public property keeps its value in a private
' backing field. Every setter follows the same sequence: ReportPropertyChanging, then
' StructuralObject.SetValidValue, then ReportPropertyChanged, so an attached ObjectContext can
' record the old value before it is overwritten and then mark the property modified. Only the key
' setter compares the old and new values first. The shared factory sets only the key and leaves
' every other property Nothing until it is assigned or filled from a query.
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization

'''<summary>
''' No Metadata Documentation available.
'''</summary>
<EdmEntityTypeAttribute(NamespaceName:="gestionseltefenModel", Name:="vf_liquidacionesagentes_estadisticas")>  _
<Serializable(),  _
 System.Runtime.Serialization.DataContractAttribute(IsReference:=true)>  _
Public Class vf_liquidacionesagentes_estadisticas
    Inherits EntityObject
    
    #Region "Factory Method"
    
    '''<summary>
    '''Create a new vf_liquidacionesagentes_estadisticas object.
    '''</summary>
    '''<param name="idliquidacionesagenterecibo">Initial value of the idliquidacionesagenterecibo property.</param>
    Public Shared Function Createvf_liquidacionesagentes_estadisticas(ByVal idliquidacionesagenterecibo As Integer) As vf_liquidacionesagentes_estadisticas
        ' Builds an instance that is attached to no ObjectContext, so the notifications raised by
        ' the setter on the next line reach no change tracker. A tracker receives them only after
        ' the object is added or attached.
        Dim vf_liquidacionesagentes_estadisticas As New vf_liquidacionesagentes_estadisticas()
        ' Assigns through the public setter rather than the field. On a fresh instance the field
        ' starts at 0, so an argument of 0 fails the inequality test and the field stays 0, while
        ' an argument of 7 reports the change and stores 7. Either way the key ends up equal to
        ' the argument. Every other property keeps its default of Nothing.
        vf_liquidacionesagentes_estadisticas.idliquidacionesagenterecibo = idliquidacionesagenterecibo
        Return vf_liquidacionesagentes_estadisticas
    End Function
    
    #End Region
    #Region "Primitive Properties"
    
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property idliquidacionesagenterecibo() As Integer
        Get
            ' Returns the stored key. An instance created with New instead of the factory returns
            ' 0 here until a value is assigned.
            Return Me._idliquidacionesagenterecibo
        End Get
        Set
            ' This is the only setter with an equality guard. Assigning the current key again
            ' raises neither PropertyChanging nor PropertyChanged, so nothing downstream sees a
            ' change to the key member (EntityKeyProperty:=true) that did not happen.
            If (Me._idliquidacionesagenterecibo <> value) Then
                ' Runs before the field is overwritten, so the tracker can capture the old key and
                ' PropertyChanging handlers can still read the old value. Moving it after the
                ' assignment would record the new key as the original.
                Me.ReportPropertyChanging("idliquidacionesagenterecibo")
                ' For a non-nullable Integer, SetValidValue has no invalid input, so the value
                ' passes through unchanged.
                Me._idliquidacionesagenterecibo = StructuralObject.SetValidValue(value, "idliquidacionesagenterecibo")
                ' Raised only after the store, so PropertyChanged handlers read the new key and an
                ' attached tracker marks the member as modified.
                Me.ReportPropertyChanged("idliquidacionesagenterecibo")
            End If
        End Set
    End Property
    ''' <summary>
    ''' Plain Integer, so it cannot hold Nothing, which matches IsNullable:=false on the key
    ''' property.
    ''' </summary>
    Private _idliquidacionesagenterecibo As Integer
    
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property NumeroLiquidacion() As Nullable(Of Integer)
        Get
            ' Nothing means no number is stored. Callers must test HasValue before reading Value,
            ' because Value throws InvalidOperationException when the property is empty.
            Return Me._NumeroLiquidacion
        End Get
        Set
            ' No equality check here, unlike the key setter. Assigning the value already held
            ' still raises both events, and an attached tracker still treats the property as
            ' changed.
            Me.ReportPropertyChanging("NumeroLiquidacion")
            ' For Nullable(Of Integer), SetValidValue accepts Nothing as well as any number, which
            ' is consistent with IsNullable:=true above.
            Me._NumeroLiquidacion = StructuralObject.SetValidValue(value, "NumeroLiquidacion")
            Me.ReportPropertyChanged("NumeroLiquidacion")
        End Set
    End Property
    Private _NumeroLiquidacion As Nullable(Of Integer)
    
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property ImporteLiquidado() As Nullable(Of Double)
        Get
            ' Nothing is distinct from 0.0, so a sum across many entities must decide whether to
            ' skip empty amounts or count them as zero. The value is binary floating point, so
            ' adding 0.1 ten times gives 0.9999999999999999, not 1, and comparisons for exact
            ' equality can fail.
            Return Me._ImporteLiquidado
        End Get
        Set
            ' Changing comes before the write and Changed after it. Swapping them would let the
            ' tracker take the new amount as the original one.
            Me.ReportPropertyChanging("ImporteLiquidado")
            Me._ImporteLiquidado = StructuralObject.SetValidValue(value, "ImporteLiquidado")
            Me.ReportPropertyChanged("ImporteLiquidado")
        End Set
    End Property
    Private _ImporteLiquidado As Nullable(Of Double)
    
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property FechaLiquidacion() As Nullable(Of Date)
        Get
            ' Nullable(Of Date) carries the time of day along with the date. Nothing in this class
            ' strips the time, so 10:30 on a day is not equal to midnight on that day unless
            ' .Value.Date is compared.
            Return Me._FechaLiquidacion
        End Get
        Set
            Me.ReportPropertyChanging("FechaLiquidacion")
            ' Nothing passes through SetValidValue unchanged, so a date is cleared by assigning
            ' Nothing, and that assignment still raises both notifications.
            Me._FechaLiquidacion = StructuralObject.SetValidValue(value, "FechaLiquidacion")
            Me.ReportPropertyChanged("FechaLiquidacion")
        End Set
    End Property
    Private _FechaLiquidacion As Nullable(Of Date)
    
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property idRecibo() As Nullable(Of Integer)
        Get
            ' Not part of the entity key (EntityKeyProperty:=false), so several instances may
            ' share the same idRecibo. Only idliquidacionesagenterecibo identifies an instance to
            ' the context.
            Return Me._idRecibo
        End Get
        Set
            ' The property carries DataMemberAttribute, so DataContractSerializer also fills it
            ' through this setter during deserialization, and these notifications fire then too.
            Me.ReportPropertyChanging("idRecibo")
            Me._idRecibo = StructuralObject.SetValidValue(value, "idRecibo")
            Me.ReportPropertyChanged("idRecibo")
        End Set
    End Property
    Private _idRecibo As Nullable(Of Integer)
    
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property CodigoRecibo() As String
        Get
            ' Can return Nothing, which is distinct from a zero-length string, because the setter
            ' accepts null.
            Return Me._CodigoRecibo
        End Get
        Set
            Me.ReportPropertyChanging("CodigoRecibo")
            ' The True argument tells SetValidValue that null is allowed. With False, assigning
            ' Nothing would throw a ConstraintException. No trimming or length check happens here,
            ' so the string is kept exactly as given.
            Me._CodigoRecibo = StructuralObject.SetValidValue(value, true, "CodigoRecibo")
            Me.ReportPropertyChanged("CodigoRecibo")
        End Set
    End Property
    Private _CodigoRecibo As String
    
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property FechaEfecto() As Nullable(Of Date)
        Get
            ' No rule in this class relates this date to FechaVencimiento or any other date, so an
            ' effect date later than a due date is stored as given.
            Return Me._FechaEfecto
        End Get
        Set
            Me.ReportPropertyChanging("FechaEfecto")
            Me._FechaEfecto = StructuralObject.SetValidValue(value, "FechaEfecto")
            Me.ReportPropertyChanged("FechaEfecto")
        End Set
    End Property
    Private _FechaEfecto As Nullable(Of Date)
    
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property FechaVencimiento() As Nullable(Of Date)
        Get
            ' Set independently of FechaEfecto and FechaPago. Any ordering between them is
            ' checked, if at all, outside this class.
            Return Me._FechaVencimiento
        End Get
        Set
            Me.ReportPropertyChanging("FechaVencimiento")
            Me._FechaVencimiento = StructuralObject.SetValidValue(value, "FechaVencimiento")
            Me.ReportPropertyChanged("FechaVencimiento")
        End Set
    End Property
    Private _FechaVencimiento As Nullable(Of Date)
    
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property FechaPago() As Nullable(Of Date)
        Get
            ' Nothing and a real date are the only two kinds of content. Code that needs to know
            ' whether a payment date exists must test HasValue.
            Return Me._FechaPago
        End Get
        Set
            Me.ReportPropertyChanging("FechaPago")
            Me._FechaPago = StructuralObject.SetValidValue(value, "FechaPago")
            Me.ReportPropertyChanged("FechaPago")
        End Set
    End Property
    Private _FechaPago As Nullable(Of Date)
    
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property FechaDevolucionBanco() As Nullable(Of Date)
        Get
            ' Stored independently of FechaPago, so both dates can be set at the same time, or
            ' neither.
            Return Me._FechaDevolucionBanco
        End Get
        Set
            Me.ReportPropertyChanging("FechaDevolucionBanco")
            Me._FechaDevolucionBanco = StructuralObject.SetValidValue(value, "FechaDevolucionBanco")
            Me.ReportPropertyChanged("FechaDevolucionBanco")
        End Set
    End Property
    Private _FechaDevolucionBanco As Nullable(Of Date)
    
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property FechaBaja() As Nullable(Of Date)
        Get
            ' Independent of CausaBaja below. Setting this date does not require or fill in a
            ' cause, and clearing it leaves CausaBaja as it was.
            Return Me._FechaBaja
        End Get
        Set
            Me.ReportPropertyChanging("FechaBaja")
            Me._FechaBaja = StructuralObject.SetValidValue(value, "FechaBaja")
            Me.ReportPropertyChanged("FechaBaja")
        End Set
    End Property
    Private _FechaBaja As Nullable(Of Date)
    
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property FechaFacturacion() As Nullable(Of Date)
        Get
            ' Like every date here, it is assigned only from outside. No property of this class
            ' derives it from the other dates.
            Return Me._FechaFacturacion
        End Get
        Set
            Me.ReportPropertyChanging("FechaFacturacion")
            Me._FechaFacturacion = StructuralObject.SetValidValue(value, "FechaFacturacion")
            Me.ReportPropertyChanged("FechaFacturacion")
        End Set
    End Property
    Private _FechaFacturacion As Nullable(Of Date)
    
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property TotalRecibo() As Nullable(Of Double)
        Get
            ' TotalRecibo begins the group of amounts that ends with SeltefenComisionTotal. The
            ' properties from TotalReciboAnulado on repeat that group name for name, with the
            ' suffix Anulado.
            Return Me._TotalRecibo
        End Get
        Set
            ' Each amount setter stores only its own value. No property in this class is computed
            ' from another, so changing this amount leaves TotalComision and the Anulado amounts
            ' untouched.
            Me.ReportPropertyChanging("TotalRecibo")
            Me._TotalRecibo = StructuralObject.SetValidValue(value, "TotalRecibo")
            Me.ReportPropertyChanged("TotalRecibo")
        End Set
    End Property
    ''' <summary>
    ''' Backing field. Writing to it directly would bypass both notifications, and an attached
    ''' tracker would not see the change.
    ''' </summary>
    Private _TotalRecibo As Nullable(Of Double)
    
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property ComisionReciboPrimaNeta() As Nullable(Of Double)
        Get
            ' Returned exactly as stored. The class applies no rounding, so digits beyond two
            ' decimal places survive if they were assigned.
            Return Me._ComisionReciboPrimaNeta
        End Get
        Set
            Me.ReportPropertyChanging("ComisionReciboPrimaNeta")
            Me._ComisionReciboPrimaNeta = StructuralObject.SetValidValue(value, "ComisionReciboPrimaNeta")
            Me.ReportPropertyChanged("ComisionReciboPrimaNeta")
        End Set
    End Property
    Private _ComisionReciboPrimaNeta As Nullable(Of Double)
    
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property TotalComision() As Nullable(Of Double)
        Get
            ' Not recomputed from ComisionAgente, ComisionReciboPrimaNeta or the other commission
            ' amounts. Any arithmetic relationship between them holds only if the code that
            ' assigns them keeps it.
            Return Me._TotalComision
        End Get
        Set
            Me.ReportPropertyChanging("TotalComision")
            ' Assigning a total here does not split it back into the individual commission
            ' properties.
            Me._TotalComision = StructuralObject.SetValidValue(value, "TotalComision")
            Me.ReportPropertyChanged("TotalComision")
        End Set
    End Property
    Private _TotalComision As Nullable(Of Double)
    
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property ComisionAgente() As Nullable(Of Double)
        Get
            ' Can be negative, zero or Nothing. The setter checks no sign or range for Double
            ' values.
            Return Me._ComisionAgente
        End Get
        Set
            Me.ReportPropertyChanging("ComisionAgente")
            Me._ComisionAgente = StructuralObject.SetValidValue(value, "ComisionAgente")
            Me.ReportPropertyChanged("ComisionAgente")
        End Set
    End Property
    Private _ComisionAgente As Nullable(Of Double)
    
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property ComisionSeltefenPrimaNeta() As Nullable(Of Double)
        Get
            ' Nothing here is a separate state from 0.0, so a report that adds this amount must
            ' treat missing values explicitly.
            Return Me._ComisionSeltefenPrimaNeta
        End Get
        Set
            Me.ReportPropertyChanging("ComisionSeltefenPrimaNeta")
            Me._ComisionSeltefenPrimaNeta = StructuralObject.SetValidValue(value, "ComisionSeltefenPrimaNeta")
            Me.ReportPropertyChanged("ComisionSeltefenPrimaNeta")
        End Set
    End Property
    Private _ComisionSeltefenPrimaNeta As Nullable(Of Double)
    
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property ComisionPrevista() As Nullable(Of Double)
        Get
            ' Stored alongside the actual commission amounts without any comparison. The class
            ' never checks or computes the difference between this and TotalComision.
            Return Me._ComisionPrevista
        End Get
        Set
            Me.ReportPropertyChanging("ComisionPrevista")
            Me._ComisionPrevista = StructuralObject.SetValidValue(value, "ComisionPrevista")
            Me.ReportPropertyChanged("ComisionPrevista")
        End Set
    End Property
    Private _ComisionPrevista As Nullable(Of Double)
    
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property SeltefenComisionTotal() As Nullable(Of Double)
        Get
            ' Last property of the first amount group. Like the others, it has no setter guard, so
            ' repeated assignments of the same value keep notifying.
            Return Me._SeltefenComisionTotal
        End Get
        Set
            Me.ReportPropertyChanging("SeltefenComisionTotal")
            Me._SeltefenComisionTotal = StructuralObject.SetValidValue(value, "SeltefenComisionTotal")
            Me.ReportPropertyChanged("SeltefenComisionTotal")
        End Set
    End Property
    Private _SeltefenComisionTotal As Nullable(Of Double)
    
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property TotalReciboAnulado() As Nullable(Of Double)
        Get
            ' Each property from here through SeltefenComisionTotalAnulado pairs by name with the
            ' amount property of the same stem above. Adding or removing an amount in one group
            ' breaks that one-to-one naming unless the other group gets the same change.
            Return Me._TotalReciboAnulado
        End Get
        Set
            ' Setting this value does not change TotalRecibo, and assigning TotalRecibo does not
            ' change this one. The two groups have separate fields and separate notifications.
            Me.ReportPropertyChanging("TotalReciboAnulado")
            Me._TotalReciboAnulado = StructuralObject.SetValidValue(value, "TotalReciboAnulado")
            Me.ReportPropertyChanged("TotalReciboAnulado")
        End Set
    End Property
    Private _TotalReciboAnulado As Nullable(Of Double)
    
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property ComisionReciboPrimaNetaAnulado() As Nullable(Of Double)
        Get
            ' Returned as stored. Which sign it carries relative to ComisionReciboPrimaNeta is
            ' decided by whoever assigns it, not by this class.
            Return Me._ComisionReciboPrimaNetaAnulado
        End Get
        Set
            Me.ReportPropertyChanging("ComisionReciboPrimaNetaAnulado")
            Me._ComisionReciboPrimaNetaAnulado = StructuralObject.SetValidValue(value, "ComisionReciboPrimaNetaAnulado")
            Me.ReportPropertyChanged("ComisionReciboPrimaNetaAnulado")
        End Set
    End Property
    Private _ComisionReciboPrimaNetaAnulado As Nullable(Of Double)
    
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property TotalComisionAnulado() As Nullable(Of Double)
        Get
            ' Not derived from the other Anulado amounts, in the same way that TotalComision is
            ' not derived in the first group.
            Return Me._TotalComisionAnulado
        End Get
        Set
            Me.ReportPropertyChanging("TotalComisionAnulado")
            Me._TotalComisionAnulado = StructuralObject.SetValidValue(value, "TotalComisionAnulado")
            Me.ReportPropertyChanged("TotalComisionAnulado")
        End Set
    End Property
    Private _TotalComisionAnulado As Nullable(Of Double)
    
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property ComisionAgenteAnulado() As Nullable(Of Double)
        Get
            ' Nullable(Of Double), like its counterpart ComisionAgente, so Nothing and 0.0 stay
            ' distinct here too.
            Return Me._ComisionAgenteAnulado
        End Get
        Set
            Me.ReportPropertyChanging("ComisionAgenteAnulado")
            Me._ComisionAgenteAnulado = StructuralObject.SetValidValue(value, "ComisionAgenteAnulado")
            Me.ReportPropertyChanged("ComisionAgenteAnulado")
        End Set
    End Property
    Private _ComisionAgenteAnulado As Nullable(Of Double)
    
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property ComisionSeltefenPrimaNetaAnulado() As Nullable(Of Double)
        Get
            ' No check ties this to ComisionSeltefenPrimaNeta. Both can hold any Double or Nothing
            ' at the same time.
            Return Me._ComisionSeltefenPrimaNetaAnulado
        End Get
        Set
            Me.ReportPropertyChanging("ComisionSeltefenPrimaNetaAnulado")
            Me._ComisionSeltefenPrimaNetaAnulado = StructuralObject.SetValidValue(value, "ComisionSeltefenPrimaNetaAnulado")
            Me.ReportPropertyChanged("ComisionSeltefenPrimaNetaAnulado")
        End Set
    End Property
    Private _ComisionSeltefenPrimaNetaAnulado As Nullable(Of Double)
    
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property ComisionPrevistaAnulado() As Nullable(Of Double)
        Get
            ' Stored independently of ComisionPrevista and of the actual Anulado amounts.
            Return Me._ComisionPrevistaAnulado
        End Get
        Set
            Me.ReportPropertyChanging("ComisionPrevistaAnulado")
            Me._ComisionPrevistaAnulado = StructuralObject.SetValidValue(value, "ComisionPrevistaAnulado")
            Me.ReportPropertyChanged("ComisionPrevistaAnulado")
        End Set
    End Property
    Private _ComisionPrevistaAnulado As Nullable(Of Double)
    
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property SeltefenComisionTotalAnulado() As Nullable(Of Double)
        Get
            ' Last member of the Anulado group. Its setter follows the same Changing,
            ' SetValidValue, Changed order as every other non-key property.
            Return Me._SeltefenComisionTotalAnulado
        End Get
        Set
            Me.ReportPropertyChanging("SeltefenComisionTotalAnulado")
            Me._SeltefenComisionTotalAnulado = StructuralObject.SetValidValue(value, "SeltefenComisionTotalAnulado")
            Me.ReportPropertyChanged("SeltefenComisionTotalAnulado")
        End Set
    End Property
    Private _SeltefenComisionTotalAnulado As Nullable(Of Double)
    
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property EsRecibo() As Nullable(Of Integer)
        Get
            ' Integer rather than Boolean, so it can hold Nothing, 0, 1 or any other integer. No
            ' range check is applied, so code that reads it as a flag must decide what values
            ' other than 0 and 1 mean.
            Return Me._EsRecibo
        End Get
        Set
            Me.ReportPropertyChanging("EsRecibo")
            Me._EsRecibo = StructuralObject.SetValidValue(value, "EsRecibo")
            Me.ReportPropertyChanged("EsRecibo")
        End Set
    End Property
    Private _EsRecibo As Nullable(Of Integer)
    
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property EsAnulacion() As Nullable(Of Integer)
        Get
            ' Set independently of EsRecibo. Nothing in this class stops both from being 1 at
            ' once, or both from being Nothing.
            Return Me._EsAnulacion
        End Get
        Set
            Me.ReportPropertyChanging("EsAnulacion")
            Me._EsAnulacion = StructuralObject.SetValidValue(value, "EsAnulacion")
            Me.ReportPropertyChanged("EsAnulacion")
        End Set
    End Property
    Private _EsAnulacion As Nullable(Of Integer)
    
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property Compania() As String
        Get
            ' Held separately from CodigoCia. Changing one never updates the other.
            Return Me._Compania
        End Get
        Set
            Me.ReportPropertyChanging("Compania")
            Me._Compania = StructuralObject.SetValidValue(value, true, "Compania")
            Me.ReportPropertyChanged("Compania")
        End Set
    End Property
    Private _Compania As String
    
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property CodigoCia() As String
        Get
            ' Text code with only the null rule applied, so any string is accepted.
            Return Me._CodigoCia
        End Get
        Set
            Me.ReportPropertyChanging("CodigoCia")
            Me._CodigoCia = StructuralObject.SetValidValue(value, true, "CodigoCia")
            Me.ReportPropertyChanged("CodigoCia")
        End Set
    End Property
    Private _CodigoCia As String
    
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property idRamo() As Nullable(Of Integer)
        Get
            ' Not synchronized with Ramo or FamiliaRamo. Assigning a new idRamo leaves both text
            ' values as they were.
            Return Me._idRamo
        End Get
        Set
            Me.ReportPropertyChanging("idRamo")
            Me._idRamo = StructuralObject.SetValidValue(value, "idRamo")
            Me.ReportPropertyChanged("idRamo")
        End Set
    End Property
    Private _idRamo As Nullable(Of Integer)
    
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property Ramo() As String
        Get
            ' Free text. Plain = comparison is case-sensitive under Visual Basic's default Option
            ' Compare Binary, so a difference of letter case alone makes two values differ.
            Return Me._Ramo
        End Get
        Set
            Me.ReportPropertyChanging("Ramo")
            Me._Ramo = StructuralObject.SetValidValue(value, true, "Ramo")
            Me.ReportPropertyChanged("Ramo")
        End Set
    End Property
    Private _Ramo As String
    
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property FamiliaRamo() As String
        Get
            ' Stored independently of Ramo. The class does not check that this value matches the
            ' one for the given idRamo.
            Return Me._FamiliaRamo
        End Get
        Set
            Me.ReportPropertyChanging("FamiliaRamo")
            Me._FamiliaRamo = StructuralObject.SetValidValue(value, true, "FamiliaRamo")
            Me.ReportPropertyChanged("FamiliaRamo")
        End Set
    End Property
    Private _FamiliaRamo As String
    
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property Tomador() As String
        Get
            ' Kept apart from CIFTomador and the contact fields. Each is assigned on its own.
            Return Me._Tomador
        End Get
        Set
            Me.ReportPropertyChanging("Tomador")
            Me._Tomador = StructuralObject.SetValidValue(value, true, "Tomador")
            Me.ReportPropertyChanged("Tomador")
        End Set
    End Property
    Private _Tomador As String
    
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property CIFTomador() As String
        Get
            ' No format or checksum validation is applied. SetValidValue enforces only the null
            ' rule chosen by the True argument.
            Return Me._CIFTomador
        End Get
        Set
            Me.ReportPropertyChanging("CIFTomador")
            Me._CIFTomador = StructuralObject.SetValidValue(value, true, "CIFTomador")
            Me.ReportPropertyChanged("CIFTomador")
        End Set
    End Property
    Private _CIFTomador As String
    
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property Telefono1Tomador() As String
        Get
            ' No format check. Any string is stored as given, including values with spaces or
            ' punctuation.
            Return Me._Telefono1Tomador
        End Get
        Set
            Me.ReportPropertyChanging("Telefono1Tomador")
            Me._Telefono1Tomador = StructuralObject.SetValidValue(value, true, "Telefono1Tomador")
            Me.ReportPropertyChanged("Telefono1Tomador")
        End Set
    End Property
    Private _Telefono1Tomador As String
    
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property Telefono2Tomador() As String
        Get
            ' Independent of Telefono1Tomador. Both may hold the same string, or either may be
            ' Nothing.
            Return Me._Telefono2Tomador
        End Get
        Set
            Me.ReportPropertyChanging("Telefono2Tomador")
            Me._Telefono2Tomador = StructuralObject.SetValidValue(value, true, "Telefono2Tomador")
            Me.ReportPropertyChanged("Telefono2Tomador")
        End Set
    End Property
    Private _Telefono2Tomador As String
    
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property EmailTomador() As String
        Get
            ' No address syntax check is applied here. Whatever string is assigned is kept.
            Return Me._EmailTomador
        End Get
        Set
            Me.ReportPropertyChanging("EmailTomador")
            Me._EmailTomador = StructuralObject.SetValidValue(value, true, "EmailTomador")
            Me.ReportPropertyChanged("EmailTomador")
        End Set
    End Property
    Private _EmailTomador As String
    
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property CausaBaja() As String
        Get
            ' Free text, and no link to FechaBaja is enforced.
            Return Me._CausaBaja
        End Get
        Set
            Me.ReportPropertyChanging("CausaBaja")
            Me._CausaBaja = StructuralObject.SetValidValue(value, true, "CausaBaja")
            Me.ReportPropertyChanged("CausaBaja")
        End Set
    End Property
    Private _CausaBaja As String
    
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property CausaBajaOculta() As Nullable(Of Boolean)
        Get
            ' Three states: True, False or Nothing. In Visual Basic, If x.CausaBajaOculta Then
            ' treats Nothing like False, so those two cases merge unless HasValue is tested first.
            Return Me._CausaBajaOculta
        End Get
        Set
            Me.ReportPropertyChanging("CausaBajaOculta")
            ' For Nullable(Of Boolean), SetValidValue accepts all three states unchanged.
            Me._CausaBajaOculta = StructuralObject.SetValidValue(value, "CausaBajaOculta")
            Me.ReportPropertyChanged("CausaBajaOculta")
        End Set
    End Property
    Private _CausaBajaOculta As Nullable(Of Boolean)
    
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property TipoRecibo() As String
        Get
            ' Held as a string, not an enumeration, so any value is stored, and matching must use
            ' the exact spelling.
            Return Me._TipoRecibo
        End Get
        Set
            Me.ReportPropertyChanging("TipoRecibo")
            Me._TipoRecibo = StructuralObject.SetValidValue(value, true, "TipoRecibo")
            Me.ReportPropertyChanged("TipoRecibo")
        End Set
    End Property
    Private _TipoRecibo As String
    
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property TipoProduccion() As String
        Get
            ' Same handling as TipoRecibo: only the null rule is applied, and no list of allowed
            ' values exists in this class.
            Return Me._TipoProduccion
        End Get
        Set
            Me.ReportPropertyChanging("TipoProduccion")
            Me._TipoProduccion = StructuralObject.SetValidValue(value, true, "TipoProduccion")
            Me.ReportPropertyChanged("TipoProduccion")
        End Set
    End Property
    Private _TipoProduccion As String
    
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property NumeroPoliza() As String
        Get
            ' A String, unlike NumeroLiquidacion, which is an Integer. Leading zeros survive, but
            ' sorting is textual, so "10" sorts before "9".
            Return Me._NumeroPoliza
        End Get
        Set
            Me.ReportPropertyChanging("NumeroPoliza")
            Me._NumeroPoliza = StructuralObject.SetValidValue(value, true, "NumeroPoliza")
            Me.ReportPropertyChanged("NumeroPoliza")
        End Set
    End Property
    Private _NumeroPoliza As String
    
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property CiaNumeroPoliza() As String
        Get
            ' Stored separately from NumeroPoliza. No rule here derives one from the other.
            Return Me._CiaNumeroPoliza
        End Get
        Set
            Me.ReportPropertyChanging("CiaNumeroPoliza")
            Me._CiaNumeroPoliza = StructuralObject.SetValidValue(value, true, "CiaNumeroPoliza")
            Me.ReportPropertyChanged("CiaNumeroPoliza")
        End Set
    End Property
    Private _CiaNumeroPoliza As String
    
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property NumeroSuplemento() As Nullable(Of Integer)
        Get
            ' An Integer, so numeric ordering applies: 9 sorts before 10, unlike the string
            ' NumeroPoliza.
            Return Me._NumeroSuplemento
        End Get
        Set
            Me.ReportPropertyChanging("NumeroSuplemento")
            Me._NumeroSuplemento = StructuralObject.SetValidValue(value, "NumeroSuplemento")
            Me.ReportPropertyChanged("NumeroSuplemento")
        End Set
    End Property
    Private _NumeroSuplemento As Nullable(Of Integer)
    
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property CodigoAgente() As String
        Get
            ' Held independently of idAgente and Agente. Updating one of the three leaves the
            ' others unchanged.
            Return Me._CodigoAgente
        End Get
        Set
            Me.ReportPropertyChanging("CodigoAgente")
            Me._CodigoAgente = StructuralObject.SetValidValue(value, true, "CodigoAgente")
            Me.ReportPropertyChanged("CodigoAgente")
        End Set
    End Property
    Private _CodigoAgente As String
    
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property idAgente() As Nullable(Of Integer)
        Get
            ' Not a key and not a navigation property. It is only a nullable number, so the
            ' context does not check that it refers to anything.
            Return Me._idAgente
        End Get
        Set
            Me.ReportPropertyChanging("idAgente")
            Me._idAgente = StructuralObject.SetValidValue(value, "idAgente")
            Me.ReportPropertyChanged("idAgente")
        End Set
    End Property
    Private _idAgente As Nullable(Of Integer)
    
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property Agente() As String
        Get
            ' A text value copied into this entity. Changing it does not affect idAgente or
            ' CodigoAgente.
            Return Me._Agente
        End Get
        Set
            Me.ReportPropertyChanging("Agente")
            Me._Agente = StructuralObject.SetValidValue(value, true, "Agente")
            Me.ReportPropertyChanged("Agente")
        End Set
    End Property
    Private _Agente As String
    
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property SubAgenteSuperior() As String
        Get
            ' Stored as a plain string with no link to SubAgente or CodigoSubAgente.
            Return Me._SubAgenteSuperior
        End Get
        Set
            Me.ReportPropertyChanging("SubAgenteSuperior")
            Me._SubAgenteSuperior = StructuralObject.SetValidValue(value, true, "SubAgenteSuperior")
            Me.ReportPropertyChanged("SubAgenteSuperior")
        End Set
    End Property
    Private _SubAgenteSuperior As String
    
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property Oficina() As String
        Get
            ' Free text, with only the null rule applied.
            Return Me._Oficina
        End Get
        Set
            Me.ReportPropertyChanging("Oficina")
            Me._Oficina = StructuralObject.SetValidValue(value, true, "Oficina")
            Me.ReportPropertyChanged("Oficina")
        End Set
    End Property
    Private _Oficina As String
    
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property SubAgente() As String
        Get
            ' Set independently of CodigoSubAgente. Nothing keeps the two consistent.
            Return Me._SubAgente
        End Get
        Set
            Me.ReportPropertyChanging("SubAgente")
            Me._SubAgente = StructuralObject.SetValidValue(value, true, "SubAgente")
            Me.ReportPropertyChanged("SubAgente")
        End Set
    End Property
    Private _SubAgente As String
    
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property CodigoSubAgente() As String
        Get
            ' Accepts Nothing or any string, like every other text property in this class.
            Return Me._CodigoSubAgente
        End Get
        Set
            Me.ReportPropertyChanging("CodigoSubAgente")
            Me._CodigoSubAgente = StructuralObject.SetValidValue(value, true, "CodigoSubAgente")
            Me.ReportPropertyChanged("CodigoSubAgente")
        End Set
    End Property
    Private _CodigoSubAgente As String
    
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property CodigoCausaDevolucion() As String
        Get
            ' Final text property. The same Changing, SetValidValue, Changed sequence applies,
            ' with null allowed.
            Return Me._CodigoCausaDevolucion
        End Get
        Set
            Me.ReportPropertyChanging("CodigoCausaDevolucion")
            Me._CodigoCausaDevolucion = StructuralObject.SetValidValue(value, true, "CodigoCausaDevolucion")
            Me.ReportPropertyChanged("CodigoCausaDevolucion")
        End Set
    End Property
    ''' <summary>
    ''' Backing field. Only the property setter raises notifications, so assignments made directly
    ''' to this field go unseen by an attached tracker.
    ''' </summary>
    Private _CodigoCausaDevolucion As String

    #End Region
End Class
