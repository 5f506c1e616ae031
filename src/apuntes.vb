' Maps one row that belongs to an asiento as an Entity Framework EntityObject. Its stored columns
' and its four relationships report changes through EntityObject and the RelationshipManager. The
' members ending in Tmp hold values that are never saved. Shared helpers compute a running saldo
' over a list in list order and build Tipo items from TiposDocumentos. Conciliado and ConciliadoEn
' read the row's conciliation against ConciliacionActual_TMP, so callers set that property first.
' DebeAnterior and HaberAnterior total earlier rows of the same idCuenta through the context
' passed in.
Imports System.ComponentModel
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization
Imports System.Xml.Serialization

''' <summary>
''' DataContract with IsReference keeps object identity when serialized, so cycles through the
''' navigation properties serialize as references instead of repeating forever.
''' </summary>
<Serializable()>
<EdmEntityType(NamespaceName:="gestionseltefenModel", Name:="apuntes")>
<DataContract(IsReference:=True)>
Public Class apuntes
    Inherits EntityObject

    ''' <summary>
    ''' Backing field for a value with no EdmScalarProperty attribute, so it is never saved.
    ''' </summary>
    Private _NumeroCuentaTmp As String

    Public Property NumeroCuentaTmp As String
        Set(value As String)
            _NumeroCuentaTmp = value
            ' OnPropertyChanged only raises PropertyChanged for bound views; unlike
            ' ReportPropertyChanging/Changed it does not tell the change tracker anything.
            OnPropertyChanged("NumeroCuentaTmp")
        End Set
        Get
            Return _NumeroCuentaTmp
        End Get
    End Property


    ''' <summary>
    ''' Auto-properties raise no change notification, so a bound view only shows a new value after
    ''' it refreshes.
    ''' </summary>
    Public Property SaldoCuentaTmp As Double
    Public Property DescripcionCuentaTmp As String

    ''' <summary>
    ''' Writes a running total into each item in the order given, so the caller must sort the list
    ''' first. For example, rows with Debe 100/Haber 0 and then Debe 0/Haber 30 get 100 and then 70.
    ''' An empty list changes nothing. Unlike Saldo, the totals are not rounded.
    ''' </summary>
    Public Shared Sub EstableceSaldoTmp(lap As List(Of bdGestionSeltefen.apuntes))
        Dim sa As Double = 0
        For Each it In lap
            sa = sa + it.Debe - it.Haber
            it.SaldoCuentaTmp = sa
        Next
    End Sub

    Public Shared Function ListaTiposDocumentos() As List(Of bdGestionSeltefen.Tipo)
        Dim lt As New List(Of bdGestionSeltefen.Tipo)
        ' Enum.GetValues returns the values sorted by number, so the list comes out as RECIBO (1),
        ' FACTURA (2), OTRO (99).
        For Each s As bdGestionSeltefen.apuntes.TiposDocumentos In [Enum].GetValues(GetType(bdGestionSeltefen.apuntes.TiposDocumentos))
            ' id takes the enum's numeric value and Descripcion its name with underscores turned
            ' into spaces; for example, OTRO gives id 99 and text "OTRO".
            lt.Add(New bdGestionSeltefen.Tipo() With {.id = s, .Descripcion = s.ToString.Replace("_", " ")})
        Next
        Return lt
    End Function

    ''' <summary>
    ''' Sums Debe over every stored row with this idCuenta whose asiento date is strictly before
    ''' Fecha. ToList loads the matching rows and Sum runs in memory, so no matches gives 0. The
    ''' asientos relation must resolve in the query.
    ''' </summary>
    Public Function DebeAnterior(bd As gestionseltefenEntities, Fecha As Date) As Double
        Try
            Return (From X In bd.apuntes Where X.idCuenta = Me.idCuenta And X.asientos.Fecha < Fecha).ToList.Sum(Function(x) x.Debe)
        Catch ex As Exception
            ' Rethrows with the same message and keeps the original as InnerException.
            Throw New Exception(ex.Message, ex)
        End Try
    End Function

    ''' <summary>
    ''' Mirror of DebeAnterior over Haber; subtracting the two gives the opening saldo of the
    ''' account at Fecha.
    ''' </summary>
    Public Function HaberAnterior(bd As gestionseltefenEntities, Fecha As Date) As Double
        Try
            Return (From X In bd.apuntes Where X.idCuenta = Me.idCuenta And X.asientos.Fecha < Fecha).ToList.Sum(Function(x) x.Haber)
        Catch ex As Exception
            Throw New Exception(ex.Message, ex)
        End Try
    End Function

    Public ReadOnly Property Saldo As Double
        Get
            ' Math.Round with two decimals uses the default midpoint-to-even rounding; Diferencia
            ' returns the same difference unrounded.
            Return Math.Round(Me.Debe - Me.Haber, 2)
        End Get
    End Property

    ''' <summary>
    ''' Once Conciliado has been set, this value overrides anything derived from idConciliacion. It
    ''' is not persisted and is never reset.
    ''' </summary>
    Dim _Conciliado As Boolean?

    Public Property Conciliado As Boolean
        Get
            If _Conciliado.HasValue Then Return _Conciliado.Value
            ' With a current conciliation, the row counts as conciliado only if it belongs to that
            ' one. If idConciliacion is Nothing, the comparison yields Nothing, the If is skipped,
            ' and the next line returns False.
            If ConciliacionActual_TMP IsNot Nothing Then
                If ConciliacionActual_TMP.idconciliacion <> Me.idConciliacion Then Return False
                Return Me.idConciliacion IsNot Nothing
            Else
                Return Me.idConciliacion IsNot Nothing
            End If
        End Get
        Set(value As Boolean)
            _Conciliado = value
            If value Then
                ' Assigning the navigation property updates the relationship. If
                ' ConciliacionActual_TMP is still Nothing, setting True assigns Nothing, yet the
                ' getter then reports True from _Conciliado.
                Me.conciliacionesbancarias = ConciliacionActual_TMP
            Else
                ' Clearing only the id leaves the decision of what to persist to the context's
                ' change tracking.
                Me.idConciliacion = Nothing
            End If
        End Set
    End Property

    ''' <summary>
    ''' Not mapped; it gives Conciliado and ConciliadoEn the conciliation being worked on.
    ''' </summary>
    Public Property ConciliacionActual_TMP As conciliacionesbancarias
    Public ReadOnly Property ConciliadoEn As String
        Get
            ' Text appears only for rows already tied to a different conciliation than the current
            ' one; otherwise the result is an empty string.
            If ConciliacionActual_TMP IsNot Nothing AndAlso Me.idConciliacion IsNot Nothing AndAlso Me.idConciliacion <> ConciliacionActual_TMP.idconciliacion Then
                ' Reads Año and Mes through the conciliacionesbancarias navigation, so that
                ' related entity must be loaded or loadable here.
                Return "Nº Conc.: " & Me.idConciliacion & " (" + Me.conciliacionesbancarias.Año.ToString + "-" + Me.conciliacionesbancarias.Mes.ToString + ")"
            Else
                Return ""
            End If
        End Get
    End Property

    ''' <summary>
    ''' The explicit numbers are the ids that ListaTiposDocumentos hands out, so changing them
    ''' changes those ids.
    ''' </summary>
    Public Enum TiposDocumentos
        RECIBO = 1
        FACTURA = 2
        OTRO = 99
    End Enum

    ''' <summary>
    ''' Fills exactly the scalar columns marked IsNullable False; the nullable columns and the
    ''' relationships stay unset.
    ''' </summary>
    Public Overloads Shared Function Createapuntes(ByVal idApunte As Int32, ByVal idCuenta As Int32, ByVal debe As Double, ByVal haber As Double, ByVal idAsiento As Int32) As apuntes
        Dim apuntes As apuntes = New apuntes()
        apuntes.idApunte = idApunte
        apuntes.idCuenta = idCuenta
        apuntes.Debe = debe
        apuntes.Haber = haber
        apuntes.idAsiento = idAsiento
        Return apuntes
    End Function

    Public ReadOnly Property Diferencia As Double
        Get
            ' Same as Saldo but without rounding.
            Return Me.Debe - Me.Haber
        End Get
    End Property

    Private _idApunte As Integer
    Private _idCuenta As Integer
    Private _Concepto As String
    Private _NumeroDocumento As String
    Private _Debe As Double
    Private _Haber As Double
    Private _idAsiento As Integer
    Private _idConcepto As Integer?
    Private _FechaPunteo As DateTime?
    Private _TipoDocumento As Integer?
    Private _idConciliacion As Integer?

    ''' <summary>
    ''' The only entity key property. Its setter reports a change only when the value differs, while
    ''' every other setter reports on each assignment, even with an equal value.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMember()>
    Public Property idApunte As Integer
        Get
            Return _idApunte
        End Get
        Set(value As Integer)
            If _idApunte <> value Then
                ReportPropertyChanging("idApunte")
                ' SetValidValue checks the value against the column's nullability before storing
                ' it.
                _idApunte = StructuralObject.SetValidValue(value, "idApunte")
                ReportPropertyChanged("idApunte")
            End If
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMember()>
    Public Property idCuenta As Integer
        Get
            Return _idCuenta
        End Get
        Set(value As Integer)
            ReportPropertyChanging("idCuenta")
            _idCuenta = StructuralObject.SetValidValue(value, "idCuenta")
            ReportPropertyChanged("idCuenta")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property Concepto As String
        Get
            Return _Concepto
        End Get
        Set(value As String)
            ReportPropertyChanging("Concepto")
            ' The True argument lets Nothing through, matching IsNullable:=True.
            _Concepto = StructuralObject.SetValidValue(value, True, "Concepto")
            ReportPropertyChanged("Concepto")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property NumeroDocumento As String
        Get
            Return _NumeroDocumento
        End Get
        Set(value As String)
            ReportPropertyChanging("NumeroDocumento")
            _NumeroDocumento = StructuralObject.SetValidValue(value, True, "NumeroDocumento")
            ReportPropertyChanged("NumeroDocumento")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMember()>
    Public Property Debe As Double
        Get
            Return _Debe
        End Get
        Set(value As Double)
            ReportPropertyChanging("Debe")
            _Debe = StructuralObject.SetValidValue(value, "Debe")
            ReportPropertyChanged("Debe")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMember()>
    Public Property Haber As Double
        Get
            Return _Haber
        End Get
        Set(value As Double)
            ReportPropertyChanging("Haber")
            _Haber = StructuralObject.SetValidValue(value, "Haber")
            ReportPropertyChanged("Haber")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMember()>
    Public Property idAsiento As Integer
        Get
            Return _idAsiento
        End Get
        Set(value As Integer)
            ReportPropertyChanging("idAsiento")
            _idAsiento = StructuralObject.SetValidValue(value, "idAsiento")
            ReportPropertyChanged("idAsiento")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property idConcepto As Integer?
        Get
            Return _idConcepto
        End Get
        Set(value As Integer?)
            ReportPropertyChanging("idConcepto")
            _idConcepto = StructuralObject.SetValidValue(value, "idConcepto")
            ReportPropertyChanged("idConcepto")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property FechaPunteo As DateTime?
        Get
            Return _FechaPunteo
        End Get
        Set(value As DateTime?)
            ReportPropertyChanging("FechaPunteo")
            _FechaPunteo = StructuralObject.SetValidValue(value, "FechaPunteo")
            ReportPropertyChanged("FechaPunteo")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property TipoDocumento As Integer?
        Get
            Return _TipoDocumento
        End Get
        Set(value As Integer?)
            ReportPropertyChanging("TipoDocumento")
            _TipoDocumento = StructuralObject.SetValidValue(value, "TipoDocumento")
            ReportPropertyChanged("TipoDocumento")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property idConciliacion As Integer?
        Get
            Return _idConciliacion
        End Get
        Set(value As Integer?)
            ReportPropertyChanging("idConciliacion")
            _idConciliacion = StructuralObject.SetValidValue(value, "idConciliacion")
            ReportPropertyChanged("idConciliacion")
        End Set
    End Property

    ''' <summary>
    ''' XmlIgnore and SoapIgnore keep navigation properties out of XML and SOAP output, while
    ''' DataMember keeps them in data contract serialization.
    ''' </summary>
    <XmlIgnore()>
    <SoapIgnore()>
    <DataMember()>
    <EdmRelationshipNavigationProperty("gestionseltefenModel", "apuntes_asientos", "asientos")>
    Public Property asientos As asientos
        Get
            ' Reads through the RelationshipManager by relationship name and role, not through a
            ' backing field.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of asientos)("gestionseltefenModel.apuntes_asientos", "asientos").Value
        End Get
        Set(value As asientos)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of asientos)("gestionseltefenModel.apuntes_asientos", "asientos").Value = value
        End Set
    End Property

    <Browsable(False)>
    <DataMember()>
    Public Property asientosReference As EntityReference(Of asientos)
        Get
            ' Exposes the reference object itself, so callers can load or inspect it without going
            ' through the related entity.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of asientos)("gestionseltefenModel.apuntes_asientos", "asientos")
        End Get
        Set(value As EntityReference(Of asientos))
            ' A Nothing value is ignored, so the existing reference stays in place.
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of asientos)("gestionseltefenModel.apuntes_asientos", "asientos", value)
            End If
        End Set
    End Property

    <XmlIgnore()>
    <SoapIgnore()>
    <DataMember()>
    <EdmRelationshipNavigationProperty("gestionseltefenModel", "apuntes_conceptosapuntes", "conceptosapuntes")>
    Public Property conceptosapuntes As conceptosapuntes
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of conceptosapuntes)("gestionseltefenModel.apuntes_conceptosapuntes", "conceptosapuntes").Value
        End Get
        Set(value As conceptosapuntes)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of conceptosapuntes)("gestionseltefenModel.apuntes_conceptosapuntes", "conceptosapuntes").Value = value
        End Set
    End Property

    <Browsable(False)>
    <DataMember()>
    Public Property conceptosapuntesReference As EntityReference(Of conceptosapuntes)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of conceptosapuntes)("gestionseltefenModel.apuntes_conceptosapuntes", "conceptosapuntes")
        End Get
        Set(value As EntityReference(Of conceptosapuntes))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of conceptosapuntes)("gestionseltefenModel.apuntes_conceptosapuntes", "conceptosapuntes", value)
            End If
        End Set
    End Property

    <XmlIgnore()>
    <SoapIgnore()>
    <DataMember()>
    <EdmRelationshipNavigationProperty("gestionseltefenModel", "apuntes_conciliacionesbancarias", "conciliacionesbancarias")>
    Public Property conciliacionesbancarias As conciliacionesbancarias
        Get
            ' In the Conciliado setter, writing this property links the row to
            ' ConciliacionActual_TMP.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of conciliacionesbancarias)("gestionseltefenModel.apuntes_conciliacionesbancarias", "conciliacionesbancarias").Value
        End Get
        Set(value As conciliacionesbancarias)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of conciliacionesbancarias)("gestionseltefenModel.apuntes_conciliacionesbancarias", "conciliacionesbancarias").Value = value
        End Set
    End Property

    <Browsable(False)>
    <DataMember()>
    Public Property conciliacionesbancariasReference As EntityReference(Of conciliacionesbancarias)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of conciliacionesbancarias)("gestionseltefenModel.apuntes_conciliacionesbancarias", "conciliacionesbancarias")
        End Get
        Set(value As EntityReference(Of conciliacionesbancarias))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of conciliacionesbancarias)("gestionseltefenModel.apuntes_conciliacionesbancarias", "conciliacionesbancarias", value)
            End If
        End Set
    End Property

    <XmlIgnore()>
    <SoapIgnore()>
    <DataMember()>
    <EdmRelationshipNavigationProperty("gestionseltefenModel", "apuntes_cuentas", "cuentas")>
    Public Property cuentas As cuentas
        Get
            ' The cuentas relationship lines up with the idCuenta value that DebeAnterior and
            ' HaberAnterior filter on.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of cuentas)("gestionseltefenModel.apuntes_cuentas", "cuentas").Value
        End Get
        Set(value As cuentas)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of cuentas)("gestionseltefenModel.apuntes_cuentas", "cuentas").Value = value
        End Set
    End Property

    <Browsable(False)>
    <DataMember()>
    Public Property cuentasReference As EntityReference(Of cuentas)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of cuentas)("gestionseltefenModel.apuntes_cuentas", "cuentas")
        End Get
        Set(value As EntityReference(Of cuentas))
            ' InitializeRelatedReference attaches a reference supplied from outside, for example
            ' by deserialization; Nothing is skipped as in the other Reference setters.
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of cuentas)("gestionseltefenModel.apuntes_cuentas", "cuentas", value)
            End If
        End Set
    End Property

End Class
