' Extends the receipt entity with a report step and with the mapped columns of the receipts table.
' The shared report method takes up to five lists of receipts from an import run. It writes each
' non-empty list to its own sheet of an Excel workbook and adds a title banner to each sheet. It
' then saves the workbook as xlsx and registers an email with the file attached. The instance
' helpers wrap the current receipt in listing-row objects, and the property block exposes the
' columns with the standard Entity Framework change-tracking calls.
Imports System.Data.Entity
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization
Imports System.Windows.Forms
Imports tsl5
Imports tsl5.Extensiones.StringExtensions
Imports DevExpress.Spreadsheet

Partial Public Class recibos
    Inherits EntityObject


    ''' <summary>
    ''' Builds and queues the import report email. None of the five lists may be Nothing, because
    ''' each one's Count is read before it is used. An empty list simply has no sheet. If, say, only
    ''' the first and fourth lists have items, the workbook has two sheets, Recibos_Incorporados and
    ''' Recibos_Actualizados, in that order. Any failure inside, including a missing mail account or
    ''' user, leaves as a wrapped exception.
    ''' </summary>
    Public Shared Sub GeneraEmailRecibosIncorporados(recsc As List(Of ReciboAIncorporar), recsa As List(Of ReciboAIncorporar), recsnp As List(Of ReciboAIncorporar), recsact As List(Of ReciboAIncorporar), RecsPagsEnCia As List(Of ReciboAIncorporar))
        Try
            ' The Using block disposes the context after the mail record is created, so the data
            ' access inside has to finish within it.
            Using em As gestionseltefenEntities = gestionseltefenEntities.NuevoContextoCN(False, False, Nothing, True, Nothing)
            ' First throws if no mail account has this code. The exception reaches the Catch
            ' below, so the report cannot be produced without that account.
            Dim cuentaEnvio As cuentascorreo = em.cuentascorreo.First(Function(x) x.Codigo = "SEG.GENERALES")
            ' First also throws if the current user id has no row. The address is turned into a
            ' string here so that the blank check below also covers a user whose email is missing.
            Dim correoDest As String = em.usuarios.First(Function(x) x.idUsuario = Utilidades.dsc.idUsuario).email.NothingAVacio()
            ' A user without an email address gets the report at the account's own sender address.
            If correoDest = "" Then
                correoDest = cuentaEnvio.Remitente
            End If
            ' The subject carries today's date as day-month-year. It is used as the mail subject,
            ' as part of the body and again as a later argument.
            Dim asuntoCorreo As String = "Información de incorporación/anulación/actualización de recibos (" & Now.ToString("dd-MM-yyyy") & ")"
            ' listadosAEnviar and hojas are parallel lists: item i in one becomes the sheet named
            ' by item i in the other. They must always be added to together, in the same order.
            ' The sheet names are also looked up again further down, so they must match those
            ' strings exactly.
            Dim listadosAEnviar As New List(Of List(Of ListadoRecibosIncorporados))
            Dim hojas As New List(Of String)
            If recsc.Count > 0 Then
                ' Each receipt is mapped through the ListadoRecibosIncorporados constructor, so
                ' all five sheets get that class's columns whichever list the receipts came from.
                listadosAEnviar.Add((From x As ReciboAIncorporar In recsc Select New ListadoRecibosIncorporados(x)).ToList)
                hojas.Add("Recibos_Incorporados")
            End If
            If recsa.Count > 0 Then
                listadosAEnviar.Add((From x As ReciboAIncorporar In recsa Select New ListadoRecibosIncorporados(x)).ToList)
                hojas.Add("Recibos_Anulados")
            End If
            If recsnp.Count > 0 Then
                listadosAEnviar.Add((From x As ReciboAIncorporar In recsnp Select New ListadoRecibosIncorporados(x)).ToList)
                hojas.Add("Recibos_No_Procesados")
            End If
            If recsact.Count > 0 Then
                listadosAEnviar.Add((From x As ReciboAIncorporar In recsact Select New ListadoRecibosIncorporados(x)).ToList)
                hojas.Add("Recibos_Actualizados")
            End If
            If RecsPagsEnCia.Count > 0 Then
                listadosAEnviar.Add((From x As ReciboAIncorporar In RecsPagsEnCia Select New ListadoRecibosIncorporados(x)).ToList)
                hojas.Add("Recibos_Pagados_En_Cia")
            End If

            ' The helper returns the workbook as bytes. It is loaded into a DevExpress Workbook
            ' only so that title rows can be added to each sheet.
            Dim mstream() As Byte = tsWPF.Utilidades.Varias.ListaIEnumerableAExcel(listadosAEnviar, hojas)
            Dim document As New Workbook()
            document.LoadDocument(mstream)

            ' Each banner block repeats the Count test that created the sheet. Looking up a sheet
            ' name that was never added would fail, so these conditions must stay in step with the
            ' ones above.
            If recsc.Count > 0 Then
                Dim worksheet As Worksheet = document.Worksheets("Recibos_Incorporados")
                ' Two rows are inserted at the top, moving the generated content down by two. Row
                ' 1 takes the title and row 2 stays blank as a spacer above the original first
                ' row.
                worksheet.Rows.Insert(0, 2)
                ' The title is merged across A to U, 21 columns, a fixed width that does not
                ' depend on how many columns the sheet really has.
                worksheet.MergeCells(worksheet.Range("A1:U1"))
                ' Fill, bold and underline are set on A1, the top-left cell of the merged range,
                ' which is the cell that shows for the merge.
                worksheet.Cells("A1").FillColor = System.Drawing.Color.LightSalmon
                worksheet.Cells("A1").Font.Bold = True
                worksheet.Cells("A1").Font.UnderlineType = UnderlineType.Single
                worksheet.Cells("A1").SetValue("Información de recibos incorporados (" & Now.ToString("dd-MM-yyyy") & ")")
            End If
            ' Same banner layout as the first sheet, with only the title text changed. The other
            ' sheets below follow this pattern too.
            If recsa.Count > 0 Then
                Dim worksheet As Worksheet = document.Worksheets("Recibos_Anulados")
                worksheet.Rows.Insert(0, 2)
                worksheet.MergeCells(worksheet.Range("A1:U1"))
                worksheet.Cells("A1").FillColor = System.Drawing.Color.LightSalmon
                worksheet.Cells("A1").Font.Bold = True
                worksheet.Cells("A1").Font.UnderlineType = UnderlineType.Single
                worksheet.Cells("A1").SetValue("Información de recibos anulados (" & Now.ToString("dd-MM-yyyy") & ")")
            End If
            If recsnp.Count > 0 Then
                Dim worksheet As Worksheet = document.Worksheets("Recibos_No_Procesados")
                worksheet.Rows.Insert(0, 2)
                worksheet.MergeCells(worksheet.Range("A1:U1"))
                worksheet.Cells("A1").FillColor = System.Drawing.Color.LightSalmon
                worksheet.Cells("A1").Font.Bold = True
                worksheet.Cells("A1").Font.UnderlineType = UnderlineType.Single
                worksheet.Cells("A1").SetValue("Información de recibos no procesados (" & Now.ToString("dd-MM-yyyy") & ")")
            End If
            If recsact.Count > 0 Then
                Dim worksheet As Worksheet = document.Worksheets("Recibos_Actualizados")
                worksheet.Rows.Insert(0, 2)
                worksheet.MergeCells(worksheet.Range("A1:U1"))
                worksheet.Cells("A1").FillColor = System.Drawing.Color.LightSalmon
                worksheet.Cells("A1").Font.Bold = True
                worksheet.Cells("A1").Font.UnderlineType = UnderlineType.Single
                worksheet.Cells("A1").SetValue("Información de recibos actualizados (fecha pago y cobro cía)  (" & Now.ToString("dd-MM-yyyy") & ")")
            End If
            If RecsPagsEnCia.Count > 0 Then
                Dim worksheet As Worksheet = document.Worksheets("Recibos_Pagados_En_Cia")
                worksheet.Rows.Insert(0, 2)
                worksheet.MergeCells(worksheet.Range("A1:U1"))
                worksheet.Cells("A1").FillColor = System.Drawing.Color.LightSalmon
                worksheet.Cells("A1").Font.Bold = True
                worksheet.Cells("A1").Font.UnderlineType = UnderlineType.Single
                worksheet.Cells("A1").SetValue("Información de recibos Pagados en Cia (Anteriormente de baja por Falta de pago) (" & Now.ToString("dd-MM-yyyy") & ")")
            End If

            ' The finished workbook is saved into memory as xlsx. ToArray copies out the bytes, so
            ' nothing is written to disk.
            Dim xlsxMemStream As New System.IO.MemoryStream
            document.SaveDocument(xlsxMemStream, DocumentFormat.Xlsx)
            ' The body is "Adjunto le remitimos " followed by the subject. The attachment name
            ' uses year-month-day, unlike the subject and titles, so the file names sort by date.
            ' The email goes through the same context em, and the empty strings, False and Nothing
            ' fill the remaining options of the mail call.
            correos.GeneraRegistroCorreoConAdjunto(em, asuntoCorreo, "Adjunto le remitimos " & asuntoCorreo, cuentaEnvio, xlsxMemStream.ToArray, "Recibos_" & Now.ToString("yyyy-MM-dd") & ".xlsx", asuntoCorreo, correoDest, "", "", False, "", Nothing, "")
            End Using
        Catch ex As Exception
            ' The message is rethrown as a new Exception with the same text. The original
            ' exception is kept as InnerException, which holds its type and stack trace.
            Throw New Exception(ex.Message, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Each AListado function wraps this receipt in a different listing-row type through that
    ''' type's constructor, one per report. Nothing is queried or copied here.
    ''' </summary>
    Public Function AListadoDevueltos() As ListadoDevueltos
        Return New ListadoDevueltos(Me)
    End Function
    Public Function AListadoBajas() As ListadoBajas
        Return New ListadoBajas(Me)
    End Function
    Public Function AListadoGestionCobro() As ListadoGestionCobro
        Return New ListadoGestionCobro(Me)
    End Function
    Public Function AListadoAsegurados() As ListadoAsegurados
        Return New ListadoAsegurados(Me)
    End Function

    Public Shared Sub ObtieneRecibosZurich()

    End Sub

    ''' <summary>
    ''' Sets the key plus the columns marked non-nullable (idTipo, FechaEfecto, FechaVencimiento)
    ''' and idPoliza. Every other column keeps its default until set. Each assignment goes through
    ''' the property setters, so the change notifications fire even on this new object.
    ''' </summary>
    Public Shared Function Createrecibos(idRecibo As Integer, idTipo As Integer, fechaEfecto As Date, fechaVencimiento As Date, idPoliza As Integer) As recibos
        Dim nuevoRecibo As New recibos()
        nuevoRecibo.idRecibo = idRecibo
        nuevoRecibo.idTipo = idTipo
        nuevoRecibo.FechaEfecto = fechaEfecto
        nuevoRecibo.FechaVencimiento = fechaVencimiento
        nuevoRecibo.idPoliza = idPoliza
        Return nuevoRecibo
    End Function

    ''' <summary>
    ''' Entity key column. Its setter reports a change only when the value really differs. Every
    ''' other setter in this file reports the change and reassigns even when the new value equals
    ''' the old one.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMember()>
    Public Property idRecibo() As Integer
        Get
            Return _idRecibo
        End Get
        Set(value As Integer)
            If Not (_idRecibo = value) Then
                ' ReportPropertyChanging must come before the field is written and
                ' ReportPropertyChanged after it. The change tracker uses that bracketing to catch
                ' the change, and the same order is kept in every setter below.
                ReportPropertyChanging("idRecibo")
                _idRecibo = StructuralObject.SetValidValue(value, "idRecibo")
                ReportPropertyChanged("idRecibo")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The True argument to SetValidValue marks the string as nullable, which matches
    ''' IsNullable:=True. A Nothing receipt number is therefore accepted.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property NumeroRecibo() As String
        Get
            Return _NumeroRecibo
        End Get
        Set(value As String)
            ReportPropertyChanging("NumeroRecibo")
            _NumeroRecibo = StructuralObject.SetValidValue(value, True, "NumeroRecibo")
            ReportPropertyChanged("NumeroRecibo")
        End Set
    End Property

    ''' <summary>
    ''' Integer? columns such as this one keep Nothing as the database null. Readers must check
    ''' HasValue before using the value.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property idAgente() As Integer?
        Get
            Return _idAgente
        End Get
        Set(value As Integer?)
            ReportPropertyChanging("idAgente")
            _idAgente = StructuralObject.SetValidValue(value, "idAgente")
            ReportPropertyChanged("idAgente")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property idSubagente() As Integer?
        Get
            Return _idSubagente
        End Get
        Set(value As Integer?)
            ReportPropertyChanging("idSubagente")
            _idSubagente = StructuralObject.SetValidValue(value, "idSubagente")
            ReportPropertyChanged("idSubagente")
        End Set
    End Property

    ''' <summary>
    ''' Points to another receipt by id. The column is nullable, so a receipt may have no associated
    ''' receipt at all.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property idReciboAsociado() As Integer?
        Get
            Return _idReciboAsociado
        End Get
        Set(value As Integer?)
            ReportPropertyChanging("idReciboAsociado")
            _idReciboAsociado = StructuralObject.SetValidValue(value, "idReciboAsociado")
            ReportPropertyChanged("idReciboAsociado")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property idTipoPago() As Integer?
        Get
            Return _idTipoPago
        End Get
        Set(value As Integer?)
            ReportPropertyChanging("idTipoPago")
            _idTipoPago = StructuralObject.SetValidValue(value, "idTipoPago")
            ReportPropertyChanged("idTipoPago")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property idRemesa() As Integer?
        Get
            Return _idRemesa
        End Get
        Set(value As Integer?)
            ReportPropertyChanging("idRemesa")
            _idRemesa = StructuralObject.SetValidValue(value, "idRemesa")
            ReportPropertyChanged("idRemesa")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property idDuracion() As Integer?
        Get
            Return _idDuracion
        End Get
        Set(value As Integer?)
            ReportPropertyChanging("idDuracion")
            _idDuracion = StructuralObject.SetValidValue(value, "idDuracion")
            ReportPropertyChanged("idDuracion")
        End Set
    End Property

    ''' <summary>
    ''' Non-nullable Integer. A receipt built without Createrecibos keeps 0 here until it is
    ''' assigned.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMember()>
    Public Property idTipo() As Integer
        Get
            Return _idTipo
        End Get
        Set(value As Integer)
            ReportPropertyChanging("idTipo")
            _idTipo = StructuralObject.SetValidValue(value, "idTipo")
            ReportPropertyChanged("idTipo")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property FechaExpedicion() As Date?
        Get
            Return _FechaExpedicion
        End Get
        Set(value As Date?)
            ReportPropertyChanging("FechaExpedicion")
            _FechaExpedicion = StructuralObject.SetValidValue(value, "FechaExpedicion")
            ReportPropertyChanged("FechaExpedicion")
        End Set
    End Property

    ''' <summary>
    ''' Non-nullable Date, as is FechaVencimiento below. If never assigned, both keep Date's default
    ''' value rather than a null.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMember()>
    Public Property FechaEfecto() As Date
        Get
            Return _FechaEfecto
        End Get
        Set(value As Date)
            ReportPropertyChanging("FechaEfecto")
            _FechaEfecto = StructuralObject.SetValidValue(value, "FechaEfecto")
            ReportPropertyChanged("FechaEfecto")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMember()>
    Public Property FechaVencimiento() As Date
        Get
            Return _FechaVencimiento
        End Get
        Set(value As Date)
            ReportPropertyChanging("FechaVencimiento")
            _FechaVencimiento = StructuralObject.SetValidValue(value, "FechaVencimiento")
            ReportPropertyChanged("FechaVencimiento")
        End Set
    End Property

    ''' <summary>
    ''' The nullable date columns from here on stay Nothing until the event they record has happened
    ''' for this receipt.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property FechaPago() As Date?
        Get
            Return _FechaPago
        End Get
        Set(value As Date?)
            ReportPropertyChanging("FechaPago")
            _FechaPago = StructuralObject.SetValidValue(value, "FechaPago")
            ReportPropertyChanged("FechaPago")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property FechaDevolucionBanco() As Date?
        Get
            Return _FechaDevolucionBanco
        End Get
        Set(value As Date?)
            ReportPropertyChanging("FechaDevolucionBanco")
            _FechaDevolucionBanco = StructuralObject.SetValidValue(value, "FechaDevolucionBanco")
            ReportPropertyChanged("FechaDevolucionBanco")
        End Set
    End Property

    ''' <summary>
    ''' Nullable id that pairs with FechaDevolucionBanco above. It is a separate column, and the
    ''' setters here do not keep the two in step.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property idCausaDevolucion() As Integer?
        Get
            Return _idCausaDevolucion
        End Get
        Set(value As Integer?)
            ReportPropertyChanging("idCausaDevolucion")
            _idCausaDevolucion = StructuralObject.SetValidValue(value, "idCausaDevolucion")
            ReportPropertyChanged("idCausaDevolucion")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property FechaBaja() As Date?
        Get
            Return _FechaBaja
        End Get
        Set(value As Date?)
            ReportPropertyChanging("FechaBaja")
            _FechaBaja = StructuralObject.SetValidValue(value, "FechaBaja")
            ReportPropertyChanged("FechaBaja")
        End Set
    End Property

    ''' <summary>
    ''' Paired with FechaBaja in the same way. Each column is set on its own, and no setter here
    ''' checks the other.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property idCausaBaja() As Integer?
        Get
            Return _idCausaBaja
        End Get
        Set(value As Integer?)
            ReportPropertyChanging("idCausaBaja")
            _idCausaBaja = StructuralObject.SetValidValue(value, "idCausaBaja")
            ReportPropertyChanged("idCausaBaja")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property FechaFacturacion() As Date?
        Get
            Return _FechaFacturacion
        End Get
        Set(value As Date?)
            ReportPropertyChanging("FechaFacturacion")
            _FechaFacturacion = StructuralObject.SetValidValue(value, "FechaFacturacion")
            ReportPropertyChanged("FechaFacturacion")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property FechaCartaRemesaCobroDirecto() As Date?
        Get
            Return _FechaCartaRemesaCobroDirecto
        End Get
        Set(value As Date?)
            ReportPropertyChanging("FechaCartaRemesaCobroDirecto")
            _FechaCartaRemesaCobroDirecto = StructuralObject.SetValidValue(value, "FechaCartaRemesaCobroDirecto")
            ReportPropertyChanged("FechaCartaRemesaCobroDirecto")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property FechaCartaDevuelto() As Date?
        Get
            Return _FechaCartaDevuelto
        End Get
        Set(value As Date?)
            ReportPropertyChanging("FechaCartaDevuelto")
            _FechaCartaDevuelto = StructuralObject.SetValidValue(value, "FechaCartaDevuelto")
            ReportPropertyChanged("FechaCartaDevuelto")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property FechaCartaImperativoLegal() As Date?
        Get
            Return _FechaCartaImperativoLegal
        End Get
        Set(value As Date?)
            ReportPropertyChanging("FechaCartaImperativoLegal")
            _FechaCartaImperativoLegal = StructuralObject.SetValidValue(value, "FechaCartaImperativoLegal")
            ReportPropertyChanged("FechaCartaImperativoLegal")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property FechaCartaAvisoAgente() As Date?
        Get
            Return _FechaCartaAvisoAgente
        End Get
        Set(value As Date?)
            ReportPropertyChanging("FechaCartaAvisoAgente")
            _FechaCartaAvisoAgente = StructuralObject.SetValidValue(value, "FechaCartaAvisoAgente")
            ReportPropertyChanged("FechaCartaAvisoAgente")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property FechaCartaEnvioRecibo() As Date?
        Get
            Return _FechaCartaEnvioRecibo
        End Get
        Set(value As Date?)
            ReportPropertyChanging("FechaCartaEnvioRecibo")
            _FechaCartaEnvioRecibo = StructuralObject.SetValidValue(value, "FechaCartaEnvioRecibo")
            ReportPropertyChanged("FechaCartaEnvioRecibo")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property FechaImpresionTalon() As Date?
        Get
            Return _FechaImpresionTalon
        End Get
        Set(value As Date?)
            ReportPropertyChanging("FechaImpresionTalon")
            _FechaImpresionTalon = StructuralObject.SetValidValue(value, "FechaImpresionTalon")
            ReportPropertyChanged("FechaImpresionTalon")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property FechaImpresionRecibo() As Date?
        Get
            Return _FechaImpresionRecibo
        End Get
        Set(value As Date?)
            ReportPropertyChanging("FechaImpresionRecibo")
            _FechaImpresionRecibo = StructuralObject.SetValidValue(value, "FechaImpresionRecibo")
            ReportPropertyChanged("FechaImpresionRecibo")
        End Set
    End Property

    ''' <summary>
    ''' Free-text column. The True flag lets it be set to Nothing, like NumeroRecibo.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property Observaciones() As String
        Get
            Return _Observaciones
        End Get
        Set(value As String)
            ReportPropertyChanging("Observaciones")
            _Observaciones = StructuralObject.SetValidValue(value, True, "Observaciones")
            ReportPropertyChanged("Observaciones")
        End Set
    End Property

    ''' <summary>
    ''' The amount columns are Double? and may be Nothing. Code that adds them up has to treat a
    ''' missing value explicitly, because arithmetic on a Nothing nullable gives Nothing.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property PrimaNeta() As Double?
        Get
            Return _PrimaNeta
        End Get
        Set(value As Double?)
            ReportPropertyChanging("PrimaNeta")
            _PrimaNeta = StructuralObject.SetValidValue(value, "PrimaNeta")
            ReportPropertyChanged("PrimaNeta")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property BonificacionORecargo() As Double?
        Get
            Return _BonificacionORecargo
        End Get
        Set(value As Double?)
            ReportPropertyChanging("BonificacionORecargo")
            _BonificacionORecargo = StructuralObject.SetValidValue(value, "BonificacionORecargo")
            ReportPropertyChanged("BonificacionORecargo")
        End Set
    End Property

    ''' <summary>
    ''' Last mapped amount column in this file. It has the same nullable Double handling as
    ''' PrimaNeta and BonificacionORecargo.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property Consorcio() As Double?
        Get
            Return _Consorcio
        End Get
        Set(value As Double?)
            ReportPropertyChanging("Consorcio")
            _Consorcio = StructuralObject.SetValidValue(value, "Consorcio")
            ReportPropertyChanged("Consorcio")
        End Set
    End Property

End Class
