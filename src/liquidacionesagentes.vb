' Maps one row of the liquidacionesagentes entity set onto an Entity Framework EntityObject, and
' adds invoice logic on top of that row. Scalar properties hold the columns and raise
' ReportPropertyChanging/ReportPropertyChanged so the object context can track edits. Navigation
' properties resolve related rows through the RelationshipManager. Computed properties read dated
' configuration rows and the registrosverifactu table to build a QR validation link, decide
' whether the QR is shown and report the latest submission state. ObtieneNumeroFactura queries
' existing rows to propose the next invoice number, so FechaFactura, and for the newer format
' idSerieFactura, must be set before it is called.
Imports System.Data.SqlClient
Imports System.Data.Entity.Core.Objects
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization
Imports System.Xml.Serialization
Imports System.ComponentModel
Imports tsWPF.modExtensiones
Imports ProcesosEIAC

<EdmEntityTypeAttribute(NamespaceName:="gestionseltefenModel", Name:="liquidacionesagentes")>
<Serializable()>
<DataContractAttribute(IsReference:=True)>
Public Class liquidacionesagentes
    Inherits EntityObject

    ''' <summary>
    ''' Two validation endpoints: EnlaceQR uses Prod only when the emitter configuration in force
    ''' has a positive ValorNumerico4, and TestValidate in every other case.
    ''' </summary>
    Public Const Prod As String = "https://www2.agenciatributaria.gob.es/wlpl/TIKE-CONT/ValidarQR"
    Public Const TestValidate As String = "https://prewww2.aeat.es/wlpl/TIKE-CONT/ValidarQR"

    ''' <summary>
    ''' Backing fields for the mapped columns; they are written only through the property setters so
    ''' that change tracking sees every edit.
    ''' </summary>
    Private _idLiquidacionAgente As Integer
    Private _Fecha As DateTime
    Private _idTipoLiquidacion As Integer
    Private _ReferenciaHP As String
    Private _BrutoComisiones As Integer
    Private _BaseImponible As Double
    Private _IVA As Double
    Private _IRPF As Double
    Private _Importe As Double
    Private _NumeroGeneracion As Nullable(Of Integer)
    Private _idFicheroSEPA As Nullable(Of Integer)
    Private _idAsiento As Nullable(Of Integer)
    Private _IdCorreo As Nullable(Of Integer)
    Private _NumeroFactura As String
    Private _FechaFactura As Nullable(Of DateTime)
    Private _idAgente As Nullable(Of Integer)
    Private _idSerieFactura As Nullable(Of Integer)
    Private _idLiquidacionRectificativa As Nullable(Of Integer)
    Private _PorcentajeIVA As Nullable(Of Double)
    Private _CIF As String
    Private _RazonSocial As String
    Private _PorcentajeIRPF As Nullable(Of Double)

    ''' <summary>
    ''' Builds the QR validation link from the agent's CIF, the invoice number, Fecha (not
    ''' FechaFactura) and the invoice total before IRPF. The related agentes row must be loaded,
    ''' because its CIF is dereferenced directly.
    ''' </summary>
    Public ReadOnly Property EnlaceQR As String
        Get
            ' Picks the configuration row in force on Fecha: among LConfsi rows with a Fecha1 on
            ' or before Fecha, the one with the latest Fecha1. Rows with no Fecha1 are never
            ' chosen.
            Dim confEmisor = bdGestionSeltefen.enumeraciones.LConfsi.
                             Where(Function(x) x.Fecha1 IsNot Nothing AndAlso x.Fecha1 <= Me.Fecha).
                             OrderByDescending(Function(x) x.Fecha1).FirstOrDefault

            If confEmisor IsNot Nothing Then
                Dim q = confEmisor.ValorNumerico4
                ' If ValorNumerico4 is Nullable and has no value, the comparison yields Nothing,
                ' which If treats as False, so such a row falls through to the test branch.
                If q > 0 Then
                    ' The amount is rounded to two decimals and printed with the invariant
                    ' culture, so the decimal separator is always a point. For example, a base of
                    ' 100 and IVA of 21.5 give "121.5"; Double.ToString drops trailing zeros, so
                    ' 121 gives "121", not "121.00".
                    Return Prod & "?nif=" & Me.agentes.CIF & "&numserie=" & Me.NumeroFactura & "&fecha=" & Me.Fecha.ToString("dd-MM-yyyy") & "&importe=" & Math.Round(Me.TotalFacturaSinIRPF, 2, MidpointRounding.AwayFromZero).ToString(System.Globalization.CultureInfo.InvariantCulture)
                Else
                    ' In test mode the configured ValorAlfabetico4 is put in front of the invoice
                    ' number. For example, a prefix "T" and number "A-2500012" send numserie "T" &
                    ' "A-2500012".
                    Dim Facnum As String = NumeroFacturaVF(confEmisor.ValorAlfabetico4)
                    Return TestValidate & "?nif=" & Me.agentes.CIF & "&numserie=" & Facnum & "&fecha=" & Me.Fecha.ToString("dd-MM-yyyy") & "&importe=" & Math.Round(Me.TotalFacturaSinIRPF, 2, MidpointRounding.AwayFromZero).ToString(System.Globalization.CultureInfo.InvariantCulture)
                End If
            Else
                ' With no configuration row in force, the plain invoice number is sent to the test
                ' endpoint.
                Dim Facnum As String = NumeroFacturaVF(Nothing)
                'No hay nada configurado, llamamos a TestValidate
                Return TestValidate & "?nif=" & Me.agentes.CIF & "&numserie=" & Facnum & "&fecha=" & Me.Fecha.ToString("dd-MM-yyyy") & "&importe=" & Math.Round(Me.TotalFacturaSinIRPF, 2, MidpointRounding.AwayFromZero).ToString(System.Globalization.CultureInfo.InvariantCulture)
            End If
        End Get
    End Property

    ''' <summary>
    ''' True exactly when EnlaceQR would point at the production endpoint, because it uses the same
    ''' configuration lookup and the same positive-ValorNumerico4 test.
    ''' </summary>
    Public ReadOnly Property QRVisible As Boolean
        Get
            Dim confEmisor = bdGestionSeltefen.enumeraciones.LConfsi.
                            Where(Function(x) x.Fecha1 IsNot Nothing AndAlso x.Fecha1 <= Me.Fecha).
                            OrderByDescending(Function(x) x.Fecha1).FirstOrDefault

            If confEmisor IsNot Nothing Then
                Dim q = confEmisor.ValorNumerico4
                ' GetValueOrDefault turns a missing ValorNumerico4 into 0, so a row without that
                ' value hides the QR.
                Return (q.GetValueOrDefault > 0)
            Else
                'No hay nada configurado, NO se llama a TestValidate
                Return False
            End If
        End Get
    End Property

    ''' <summary>
    ''' Turns the enum name into readable text, e.g. ACEPTADO_CON_ERRORES becomes "ACEPTADO CON
    ''' ERRORES". A stored Estado outside the enum prints as its number, because Enum.ToString falls
    ''' back to the digits.
    ''' </summary>
    Public ReadOnly Property DescripcionEstadoVerifactu As String
        Get
            Return Me.EstadoVerifactu.ToString.Replace("_", " ")
        End Get
    End Property

    ''' <summary>
    ''' Returns NumeroFactura with the test prefix in front, or NumeroFactura unchanged when the
    ''' prefix is Nothing; an empty prefix gives the same result as Nothing.
    ''' </summary>
    Function NumeroFacturaVF(PrefijoPruebas As String) As String
        If PrefijoPruebas IsNot Nothing Then
            Return PrefijoPruebas & Me.NumeroFactura
        Else
            Return Me.NumeroFactura
        End If
    End Function

    ''' <summary>
    ''' Values 0 to 3 and 10 are cast straight from the Estado column of registrosverifactu.
    ''' SIN_REGISTROS is never read from the database; EstadoVerifactu returns it when no row
    ''' exists.
    ''' </summary>
    Public Enum EstadoVerifactuEnum
        PENDIENTE_RESPUESTA = 0
        CORRECTO = 1
        ACEPTADO_CON_ERRORES = 2
        INCORRECTO = 3
        COMPLETADO = 10
        SIN_REGISTROS = 100
    End Enum

    ''' <summary>
    ''' Queries the database on every read, so binding it in a list runs one query per row.
    ''' </summary>
    Public ReadOnly Property EstadoVerifactu As EstadoVerifactuEnum
        Get
            Dim db As gestionseltefenEntities = Me.ObtieneContexto
            ' Takes the registrosverifactu row with the highest idRegistro whose idAplicacion
            ' equals this settlement's key, so only the most recent submission decides the state.
            Dim RegVF = db.registrosverifactu.
                        Where(Function(x) x.idAplicacion = Me.idLiquidacionAgente).
                        OrderByDescending(Function(x) x.idRegistro).
                        FirstOrDefault
            If RegVF IsNot Nothing Then
                Return CType(RegVF.Estado, EstadoVerifactuEnum)
            Else
                Return EstadoVerifactuEnum.SIN_REGISTROS
            End If
        End Get
    End Property

    ''' <summary>
    ''' Builds the next invoice number but does not store it. FechaFactura must have a value, since
    ''' .Value on an empty Nullable throws. The year that is searched and printed, and the one that
    ''' chooses the format, is the year of FechaFactura.
    ''' </summary>
    Function ObtieneNumeroFactura()
        ' The year of FechaFactura picks the number format: years below the threshold in the code
        ' use one sequence for all series, and later years use a separate sequence per series.
        Dim Anno As Integer
        ' Starts at 1, so the first invoice of a year (or of a series in a year) gets sequence
        ' 00001.
        Dim Secuencia As Integer = 1
        Dim db As gestionseltefenEntities = Me.ObtieneContexto

        Anno = Me.FechaFactura.Value.Year
        If Anno < 2026 Then
            ' The last number is found by sorting the NumeroFactura text in descending order. This
            ' matches numeric order only because the sequence is zero-padded to five digits.
            ' Series are ignored in this format.
            Dim ult = db.liquidacionesagentes.
                    Where(Function(x) x.FechaFactura IsNot Nothing AndAlso x.FechaFactura.Value.Year = Anno).
                    OrderByDescending(Function(x) x.NumeroFactura).
                    FirstOrDefault

            ' Reads the sequence after the first hyphen. Example: for year Y, a last number
            ' "Y-00041" gives 41 + 1 = 42 and a result of "Y-00042". Text that does not convert to
            ' an integer throws.
            If ult IsNot Nothing Then Secuencia = CInt(ult.NumeroFactura.Split("-")(1)) + 1

            Return Anno.ToString & "-" & Secuencia.ToString.PadLeft(5, "0")
        Else
            ' Same search as the older format, but limited to rows of this settlement's
            ' idSerieFactura. When that value is Nothing, the equality yields no match, so the
            ' sequence restarts at 1.
            Dim ult = db.liquidacionesagentes.
                    Where(Function(x) x.FechaFactura IsNot Nothing AndAlso x.FechaFactura.Value.Year = Anno AndAlso x.idSerieFactura = Me.idSerieFactura).
                    OrderByDescending(Function(x) x.NumeroFactura).
                    FirstOrDefault

            ' The part after the hyphen begins with the two-digit year, so Substring(2) drops it
            ' before parsing. Example: "A-yy00041" gives "yy00041", then "00041", so the next
            ' sequence is 42. The series code must not contain a hyphen, or index 1 would pick the
            ' wrong piece.
            If ult IsNot Nothing Then Secuencia = CInt(ult.NumeroFactura.Split("-")(1).Substring(2)) + 1

            ' First() throws if no seriesfacturas row matches idSerieFactura, so a valid series is
            ' required for the newer format.
            Dim UnaSerie = (From x In db.seriesfacturas
                       Where x.idSerieFactura = Me.idSerieFactura).First

            ' Builds series, hyphen, the last two digits of the year, then the five-digit
            ' sequence, e.g. series "A" and sequence 42 give "A-yy00042".
            Return UnaSerie.Serie & "-" & Anno.ToString.Substring(2) & Secuencia.ToString.PadLeft(5, "0")
        End If

    End Function

    ''' <summary>
    ''' Adds BaseImponible and IVA and leaves IRPF out, rounding halves away from zero. For example,
    ''' a base of 200, IVA of 42 and IRPF of 30 give 242. EnlaceQR uses this value as the amount.
    ''' </summary>
    Public ReadOnly Property TotalFacturaSinIRPF As Double
        Get
            Return Math.Round(Me.BaseImponible + Me.IVA, 2, MidpointRounding.AwayFromZero)
        End Get
    End Property

    ''' <summary>
    ''' Sets only the non-nullable columns. Every Nullable field, including FechaFactura and
    ''' idSerieFactura, stays Nothing until set separately, and ObtieneNumeroFactura needs those
    ''' values.
    ''' </summary>
    Public Shared Function Createliquidacionesagentes(idLiquidacionAgente As Integer, fecha As DateTime, idTipoLiquidacion As Integer, brutoComisiones As Integer, baseImponible As Double, iVA As Double, iRPF As Double, importe As Double) As liquidacionesagentes
        Dim nuevaLiquidacion As liquidacionesagentes = New liquidacionesagentes
        nuevaLiquidacion.idLiquidacionAgente = idLiquidacionAgente
        nuevaLiquidacion.Fecha = fecha
        nuevaLiquidacion.idTipoLiquidacion = idTipoLiquidacion
        nuevaLiquidacion.BrutoComisiones = brutoComisiones
        nuevaLiquidacion.BaseImponible = baseImponible
        nuevaLiquidacion.IVA = iVA
        nuevaLiquidacion.IRPF = iRPF
        nuevaLiquidacion.Importe = importe
        Return nuevaLiquidacion
    End Function

    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property idLiquidacionAgente() As Integer
        Get
            Return _idLiquidacionAgente
        End Get
        Set(value As Integer)
            ' As the entity key, this setter only reports a change when the value really differs.
            ' Reassigning the same key therefore does not mark the entity modified.
            If (_idLiquidacionAgente <> value) Then
                ReportPropertyChanging("idLiquidacionAgente")
                _idLiquidacionAgente = StructuralObject.SetValidValue(value, "idLiquidacionAgente")
                ReportPropertyChanged("idLiquidacionAgente")
            End If
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property Fecha() As DateTime
        Get
            Return _Fecha
        End Get
        Set(value As DateTime)
            ' Unlike the key, this and the other scalar setters report a change even when the new
            ' value equals the old one.
            ReportPropertyChanging("Fecha")
            _Fecha = StructuralObject.SetValidValue(value, "Fecha")
            ReportPropertyChanged("Fecha")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property idTipoLiquidacion() As Integer
        Get
            Return _idTipoLiquidacion
        End Get
        Set(value As Integer)
            ReportPropertyChanging("idTipoLiquidacion")
            _idTipoLiquidacion = StructuralObject.SetValidValue(value, "idTipoLiquidacion")
            ReportPropertyChanged("idTipoLiquidacion")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property ReferenciaHP() As String
        Get
            Return _ReferenciaHP
        End Get
        Set(value As String)
            ReportPropertyChanging("ReferenciaHP")
            ' Passing True to SetValidValue allows Nothing for this string column; with False it
            ' would throw a ConstraintException on Nothing.
            _ReferenciaHP = StructuralObject.SetValidValue(value, True, "ReferenciaHP")
            ReportPropertyChanged("ReferenciaHP")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property BrutoComisiones() As Integer
        Get
            Return _BrutoComisiones
        End Get
        Set(value As Integer)
            ReportPropertyChanging("BrutoComisiones")
            _BrutoComisiones = StructuralObject.SetValidValue(value, "BrutoComisiones")
            ReportPropertyChanged("BrutoComisiones")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property BaseImponible() As Double
        Get
            Return _BaseImponible
        End Get
        Set(value As Double)
            ReportPropertyChanging("BaseImponible")
            _BaseImponible = StructuralObject.SetValidValue(value, "BaseImponible")
            ReportPropertyChanged("BaseImponible")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property IVA() As Double
        Get
            Return _IVA
        End Get
        Set(value As Double)
            ReportPropertyChanging("IVA")
            _IVA = StructuralObject.SetValidValue(value, "IVA")
            ReportPropertyChanged("IVA")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property IRPF() As Double
        Get
            Return _IRPF
        End Get
        Set(value As Double)
            ReportPropertyChanging("IRPF")
            _IRPF = StructuralObject.SetValidValue(value, "IRPF")
            ReportPropertyChanged("IRPF")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property Importe() As Double
        Get
            Return _Importe
        End Get
        Set(value As Double)
            ReportPropertyChanging("Importe")
            _Importe = StructuralObject.SetValidValue(value, "Importe")
            ReportPropertyChanged("Importe")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property NumeroGeneracion() As Nullable(Of Integer)
        Get
            Return _NumeroGeneracion
        End Get
        Set(value As Nullable(Of Integer))
            ReportPropertyChanging("NumeroGeneracion")
            _NumeroGeneracion = StructuralObject.SetValidValue(value, "NumeroGeneracion")
            ReportPropertyChanged("NumeroGeneracion")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property idFicheroSEPA() As Nullable(Of Integer)
        Get
            Return _idFicheroSEPA
        End Get
        Set(value As Nullable(Of Integer))
            ReportPropertyChanging("idFicheroSEPA")
            _idFicheroSEPA = StructuralObject.SetValidValue(value, "idFicheroSEPA")
            ReportPropertyChanged("idFicheroSEPA")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property idAsiento() As Nullable(Of Integer)
        Get
            Return _idAsiento
        End Get
        Set(value As Nullable(Of Integer))
            ReportPropertyChanging("idAsiento")
            _idAsiento = StructuralObject.SetValidValue(value, "idAsiento")
            ReportPropertyChanged("idAsiento")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property IdCorreo() As Nullable(Of Integer)
        Get
            Return _IdCorreo
        End Get
        Set(value As Nullable(Of Integer))
            ReportPropertyChanging("IdCorreo")
            _IdCorreo = StructuralObject.SetValidValue(value, "IdCorreo")
            ReportPropertyChanged("IdCorreo")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property NumeroFactura() As String
        Get
            Return _NumeroFactura
        End Get
        Set(value As String)
            ReportPropertyChanging("NumeroFactura")
            ' Changing this value affects the sequence search in ObtieneNumeroFactura for later
            ' invoices, because that search reads NumeroFactura from stored rows.
            _NumeroFactura = StructuralObject.SetValidValue(value, True, "NumeroFactura")
            ReportPropertyChanged("NumeroFactura")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property FechaFactura() As Nullable(Of DateTime)
        Get
            Return _FechaFactura
        End Get
        Set(value As Nullable(Of DateTime))
            ReportPropertyChanging("FechaFactura")
            ' ObtieneNumeroFactura reads .Value from this property, so it must be set before an
            ' invoice number is requested.
            _FechaFactura = StructuralObject.SetValidValue(value, "FechaFactura")
            ReportPropertyChanged("FechaFactura")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property idAgente() As Nullable(Of Integer)
        Get
            Return _idAgente
        End Get
        Set(value As Nullable(Of Integer))
            ReportPropertyChanging("idAgente")
            _idAgente = StructuralObject.SetValidValue(value, "idAgente")
            ReportPropertyChanged("idAgente")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property idSerieFactura() As Nullable(Of Integer)
        Get
            Return _idSerieFactura
        End Get
        Set(value As Nullable(Of Integer))
            ReportPropertyChanging("idSerieFactura")
            ' Chooses which series sequence ObtieneNumeroFactura continues in the newer format.
            _idSerieFactura = StructuralObject.SetValidValue(value, "idSerieFactura")
            ReportPropertyChanged("idSerieFactura")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property idLiquidacionRectificativa() As Nullable(Of Integer)
        Get
            Return _idLiquidacionRectificativa
        End Get
        Set(value As Nullable(Of Integer))
            ReportPropertyChanging("idLiquidacionRectificativa")
            _idLiquidacionRectificativa = StructuralObject.SetValidValue(value, "idLiquidacionRectificativa")
            ReportPropertyChanged("idLiquidacionRectificativa")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property PorcentajeIVA() As Nullable(Of Double)
        Get
            Return _PorcentajeIVA
        End Get
        Set(value As Nullable(Of Double))
            ReportPropertyChanging("PorcentajeIVA")
            _PorcentajeIVA = StructuralObject.SetValidValue(value, "PorcentajeIVA")
            ReportPropertyChanged("PorcentajeIVA")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property CIF() As String
        Get
            Return _CIF
        End Get
        Set(value As String)
            ReportPropertyChanging("CIF")
            ' This column is separate from agentes.CIF; the QR link reads the related agent's CIF,
            ' not this field.
            _CIF = StructuralObject.SetValidValue(value, True, "CIF")
            ReportPropertyChanged("CIF")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property RazonSocial() As String
        Get
            Return _RazonSocial
        End Get
        Set(value As String)
            ReportPropertyChanging("RazonSocial")
            _RazonSocial = StructuralObject.SetValidValue(value, True, "RazonSocial")
            ReportPropertyChanged("RazonSocial")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property PorcentajeIRPF() As Nullable(Of Double)
        Get
            Return _PorcentajeIRPF
        End Get
        Set(value As Nullable(Of Double))
            ReportPropertyChanging("PorcentajeIRPF")
            _PorcentajeIRPF = StructuralObject.SetValidValue(value, "PorcentajeIRPF")
            ReportPropertyChanged("PorcentajeIRPF")
        End Set
    End Property

    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("gestionseltefenModel", "liquidacionesagentes_agentes", "agentes")>
    Public Property agentes() As agentes
        Get
            ' Returns the loaded related agent, or Nothing when the reference is not loaded or not
            ' set. EnlaceQR relies on it being present.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of agentes)("gestionseltefenModel.liquidacionesagentes_agentes", "agentes").Value
        End Get
        Set(value As agentes)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of agentes)("gestionseltefenModel.liquidacionesagentes_agentes", "agentes").Value = value
        End Set
    End Property

    <BrowsableAttribute(False)>
    <DataMemberAttribute()>
    Public Property agentesReference() As EntityReference(Of agentes)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of agentes)("gestionseltefenModel.liquidacionesagentes_agentes", "agentes")
        End Get
        Set(value As EntityReference(Of agentes))
            ' A Nothing value is ignored, so serializers cannot clear the reference by assigning
            ' Nothing. InitializeRelatedReference attaches a reference produced by
            ' deserialization.
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of agentes)("gestionseltefenModel.liquidacionesagentes_agentes", "agentes", value)
            End If
        End Set
    End Property

    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("gestionseltefenModel", "liquidacionesagentes_asientos", "asientos")>
    Public Property asientos() As asientos
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of asientos)("gestionseltefenModel.liquidacionesagentes_asientos", "asientos").Value
        End Get
        Set(value As asientos)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of asientos)("gestionseltefenModel.liquidacionesagentes_asientos", "asientos").Value = value
        End Set
    End Property

    <BrowsableAttribute(False)>
    <DataMemberAttribute()>
    Public Property asientosReference() As EntityReference(Of asientos)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of asientos)("gestionseltefenModel.liquidacionesagentes_asientos", "asientos")
        End Get
        Set(value As EntityReference(Of asientos))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of asientos)("gestionseltefenModel.liquidacionesagentes_asientos", "asientos", value)
            End If
        End Set
    End Property

    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("gestionseltefenModel", "liquidacionesagentes_correos", "correos")>
    Public Property correos() As correos
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of correos)("gestionseltefenModel.liquidacionesagentes_correos", "correos").Value
        End Get
        Set(value As correos)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of correos)("gestionseltefenModel.liquidacionesagentes_correos", "correos").Value = value
        End Set
    End Property

    <BrowsableAttribute(False)>
    <DataMemberAttribute()>
    Public Property correosReference() As EntityReference(Of correos)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of correos)("gestionseltefenModel.liquidacionesagentes_correos", "correos")
        End Get
        Set(value As EntityReference(Of correos))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of correos)("gestionseltefenModel.liquidacionesagentes_correos", "correos", value)
            End If
        End Set
    End Property

    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("gestionseltefenModel", "liquidacionesagentes_tipo", "enumeraciones")>
    Public Property enumeraciones() As enumeraciones
        Get
            ' The association name "liquidacionesagentes_tipo" must match the model text exactly,
            ' or the RelationshipManager cannot resolve the link.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of enumeraciones)("gestionseltefenModel.liquidacionesagentes_tipo", "enumeraciones").Value
        End Get
        Set(value As enumeraciones)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of enumeraciones)("gestionseltefenModel.liquidacionesagentes_tipo", "enumeraciones").Value = value
        End Set
    End Property

    <BrowsableAttribute(False)>
    <DataMemberAttribute()>
    Public Property enumeracionesReference() As EntityReference(Of enumeraciones)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of enumeraciones)("gestionseltefenModel.liquidacionesagentes_tipo", "enumeraciones")
        End Get
        Set(value As EntityReference(Of enumeraciones))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of enumeraciones)("gestionseltefenModel.liquidacionesagentes_tipo", "enumeraciones", value)
            End If
        End Set
    End Property

    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("gestionseltefenModel", "liquidacionesagentes_ficheros", "ficheros")>
    Public Property ficheros() As ficheros
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of ficheros)("gestionseltefenModel.liquidacionesagentes_ficheros", "ficheros").Value
        End Get
        Set(value As ficheros)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of ficheros)("gestionseltefenModel.liquidacionesagentes_ficheros", "ficheros").Value = value
        End Set
    End Property

    <BrowsableAttribute(False)>
    <DataMemberAttribute()>
    Public Property ficherosReference() As EntityReference(Of ficheros)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of ficheros)("gestionseltefenModel.liquidacionesagentes_ficheros", "ficheros")
        End Get
        Set(value As EntityReference(Of ficheros))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of ficheros)("gestionseltefenModel.liquidacionesagentes_ficheros", "ficheros", value)
            End If
        End Set
    End Property

    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("gestionseltefenModel", "liquidacionesagenterecibos_liquidacionesagente", "liquidacionesagenterecibos")>
    Public Property liquidacionesagenterecibos() As EntityCollection(Of liquidacionesagenterecibos)
        Get
            ' The returned EntityCollection is live. Adding or removing items changes the
            ' association tracked by the context rather than a copy.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of liquidacionesagenterecibos)("gestionseltefenModel.liquidacionesagenterecibos_liquidacionesagente", "liquidacionesagenterecibos")
        End Get
        Set(value As EntityCollection(Of liquidacionesagenterecibos))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of liquidacionesagenterecibos)("gestionseltefenModel.liquidacionesagenterecibos_liquidacionesagente", "liquidacionesagenterecibos", value)
            End If
        End Set
    End Property

    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("gestionseltefenModel", "liquidacioensagentes_seriesfacturas", "seriesfacturas")>
    Public Property seriesfacturas() As seriesfacturas
        Get
            ' The association string is spelled as the model declares it and must stay
            ' character-for-character identical to resolve.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of seriesfacturas)("gestionseltefenModel.liquidacioensagentes_seriesfacturas", "seriesfacturas").Value
        End Get
        Set(value As seriesfacturas)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of seriesfacturas)("gestionseltefenModel.liquidacioensagentes_seriesfacturas", "seriesfacturas").Value = value
        End Set
    End Property

    <BrowsableAttribute(False)>
    <DataMemberAttribute()>
    Public Property seriesfacturasReference() As EntityReference(Of seriesfacturas)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of seriesfacturas)("gestionseltefenModel.liquidacioensagentes_seriesfacturas", "seriesfacturas")
        End Get
        Set(value As EntityReference(Of seriesfacturas))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of seriesfacturas)("gestionseltefenModel.liquidacioensagentes_seriesfacturas", "seriesfacturas", value)
            End If
        End Set
    End Property

    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("gestionseltefenModel", "liquidacionesagentes_liquidacionrectificativa", "liquidacionesagentes1")>
    Public Property liquidacionesagentes1() As EntityCollection(Of liquidacionesagentes)
        Get
            ' Self-association: this end is the collection of other settlements that point to this
            ' one through liquidacionesagentes_liquidacionrectificativa.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of liquidacionesagentes)("gestionseltefenModel.liquidacionesagentes_liquidacionrectificativa", "liquidacionesagentes1")
        End Get
        Set(value As EntityCollection(Of liquidacionesagentes))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of liquidacionesagentes)("gestionseltefenModel.liquidacionesagentes_liquidacionrectificativa", "liquidacionesagentes1", value)
            End If
        End Set
    End Property

    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("gestionseltefenModel", "liquidacionesagentes_liquidacionrectificativa", "liquidacionesagentes")>
    Public Property liquidacionesagentes2() As liquidacionesagentes
        Get
            ' The single-valued end of the same self-association: the one settlement this row
            ' points to, or Nothing when there is none.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of liquidacionesagentes)("gestionseltefenModel.liquidacionesagentes_liquidacionrectificativa", "liquidacionesagentes").Value
        End Get
        Set(value As liquidacionesagentes)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of liquidacionesagentes)("gestionseltefenModel.liquidacionesagentes_liquidacionrectificativa", "liquidacionesagentes").Value = value
        End Set
    End Property

    <BrowsableAttribute(False)>
    <DataMemberAttribute()>
    Public Property liquidacionesagentes2Reference() As EntityReference(Of liquidacionesagentes)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of liquidacionesagentes)("gestionseltefenModel.liquidacionesagentes_liquidacionrectificativa", "liquidacionesagentes")
        End Get
        Set(value As EntityReference(Of liquidacionesagentes))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of liquidacionesagentes)("gestionseltefenModel.liquidacionesagentes_liquidacionrectificativa", "liquidacionesagentes", value)
            End If
        End Set
    End Property

    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("gestionseltefenModel", "regularizacionespagosagentes_liquidacionesagentes", "regularizacionespagosagentes")>
    Public Property regularizacionespagosagentes() As EntityCollection(Of regularizacionespagosagentes)
        Get
            ' Live collection of related regularizacionespagosagentes rows; like the other
            ' collection setters, assigning Nothing is ignored.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of regularizacionespagosagentes)("gestionseltefenModel.regularizacionespagosagentes_liquidacionesagentes", "regularizacionespagosagentes")
        End Get
        Set(value As EntityCollection(Of regularizacionespagosagentes))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of regularizacionespagosagentes)("gestionseltefenModel.regularizacionespagosagentes_liquidacionesagentes", "regularizacionespagosagentes", value)
            End If
        End Set
    End Property

End Class
