' Extends the ledger-account entity with tree navigation, balance calculation and budget figures.
' An account number also gives its place in the tree: its length is its level, and each shorter
' prefix names an ancestor, looked up by number within the same exercise. RellenaApuntesTemporales
' loads movement lines and fills the four Saldo*Tmp properties, so it must run before those are
' read. ValoresExtendidos lazily builds a vf_cuentas record, read directly for a final-level
' account or summed over every row sharing the prefix, and the Saldo, Desvio and PorcentajeDesvio
' properties read through it. The lower half holds the mapped scalar and navigation properties,
' whose setters report each change to the change tracker.
Imports System.ComponentModel
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization
Imports System.Xml.Serialization
Imports tsl5.Extensiones

''' <summary>
''' The class can be binary-serialized. IsReference on the data contract keeps object identity, so
''' the cyclic graph of account, lines and exercise can be serialized without endless recursion.
''' </summary>
<Serializable()>
<EdmEntityTypeAttribute(NamespaceName:="gestionseltefenModel", Name:="cuentas")>
<DataContractAttribute(IsReference:=True)>
Public Class cuentas
    Inherits EntityObject

    ''' <summary>
    ''' An eight-character account number, the same length as the default LongitudCuentaFinal, so it
    ''' names an account at the final level.
    ''' </summary>
    Public Const CUENTA_PERDIDAS_Y_GANANCIAS As String = "12900000"

    ''' <summary>
    ''' Shared and writable, so a change applies to every instance. It moves the length that
    ''' RellenaApuntesTemporales and Obtiene_vf_cuenta treat as final. ListadoGruposCuentas keeps
    ''' its own literal 8 and does not follow it.
    ''' </summary>
    Public Shared LongitudCuentaFinal As Integer = 8

    ''' <summary>
    ''' Not mapped to the database. It is Nothing until RellenaApuntesTemporales fills it, and then
    ''' holds the lines from the latest call. For a non-final account those lines come from the
    ''' account and every descendant.
    ''' </summary>
    Public Property ApuntesTemporales As List(Of bdGestionSeltefen.apuntes)

    ''' <summary>
    ''' Display text made of the number, one space and Denominacion; number 43 with name X gives "43
    ''' X".
    ''' </summary>
    Public ReadOnly Property Descripcion As String
        Get
            Return NumeroCuenta & " " & Denominacion
        End Get
    End Property

    ''' <summary>
    ''' Fills ApuntesTemporales and the Saldo*Tmp properties. Opening entries (Apertura) only feed
    ''' the initial balance and never join the movement list. IncluirAsientoCierre decides whether
    ''' closing entries (Cierre) count as movements. A final-level account reads its own apuntes
    ''' collection. A shorter account queries every line in its exercise whose account number starts
    ''' with its own, so a parent covers all its descendants.
    ''' </summary>
    Public Sub RellenaApuntesTemporales(ByVal IncluirAsientoCierre As Boolean)

        'Si la cuenta es final
        If Nivel = LongitudCuentaFinal Then
            ' Reads through the navigation collection instead of a new query. No exercise filter
            ' is needed because these lines belong to this one account.
            Dim ApuntesApertura As List(Of bdGestionSeltefen.apuntes) = apuntes.Where(Function(x) x.asientos.Tipo = cAsientos.TipoAsientoEnum.Apertura).ToList
            ' An empty list gives 0, the same value an empty Sum would give.
            If ApuntesApertura.Count = 0 Then
                SaldoInicialTmp = 0
            Else
                ' The opening balance is debit minus credit, rounded to cents away from zero.
                ' Opening lines of 100 debit and 30 credit give 70.
                SaldoInicialTmp = Math.Round(ApuntesApertura.Sum(Function(x) x.Debe - x.Haber), 2, MidpointRounding.AwayFromZero)
            End If
            If IncluirAsientoCierre Then
                ' Keeps closing entries: every line except the opening ones.
                ApuntesTemporales = apuntes.Where(Function(x) x.asientos.Tipo <> cAsientos.TipoAsientoEnum.Apertura).ToList
            Else
                ' Drops both opening and closing entries, leaving only the ordinary movements of
                ' the exercise.
                ApuntesTemporales = apuntes.Where(Function(x) x.asientos.Tipo <> cAsientos.TipoAsientoEnum.Apertura And x.asientos.Tipo <> cAsientos.TipoAsientoEnum.Cierre).ToList
            End If
        Else
            ' A local context from ObtieneContexto. This local name hides the cached bd property,
            ' so the queries below do not use the instance's cached context.
            Dim bd As gestionseltefenEntities = ObtieneContexto()
            ' Prefix match within the exercise. For number 43 it takes lines of 43 itself, 430,
            ' 4300001 and any other account starting with 43 that has the same idEjercicio.
            Dim ApuntesApertura = (From l In bd.apuntes Where l.asientos.idEjercicio = Me.idEjercicio And l.cuentas.NumeroCuenta.StartsWith(Me.NumeroCuenta) And l.asientos.Tipo = cAsientos.TipoAsientoEnum.Apertura).ToList

            If ApuntesApertura.Count = 0 Then
                SaldoInicialTmp = 0
            Else
                SaldoInicialTmp = Math.Round(ApuntesApertura.Sum(Function(x) x.Debe - x.Haber), 2, MidpointRounding.AwayFromZero)
            End If


            ' Same prefix and exercise filter as the opening query, with the closing-entry rule of
            ' the final branch.
            If IncluirAsientoCierre Then
                ApuntesTemporales = (From l In bd.apuntes Where l.asientos.idEjercicio = Me.idEjercicio And l.cuentas.NumeroCuenta.StartsWith(Me.NumeroCuenta) And l.asientos.Tipo <> cAsientos.TipoAsientoEnum.Apertura).ToList
            Else
                ApuntesTemporales = (From l In bd.apuntes Where l.asientos.idEjercicio = Me.idEjercicio And l.cuentas.NumeroCuenta.StartsWith(Me.NumeroCuenta) And l.asientos.Tipo <> cAsientos.TipoAsientoEnum.Apertura And l.asientos.Tipo <> cAsientos.TipoAsientoEnum.Cierre).ToList
            End If
        End If

        ' Debit and credit totals are each rounded to two decimals away from zero. With no lines,
        ' both stay 0.
        If ApuntesTemporales.Count = 0 Then
            SaldoDebeTmp = 0
            SaldoHaberTmp = 0
        Else
            ' Debit lines of 200.456 and 50 sum to 250.456, which rounds to 250.46.
            SaldoDebeTmp = Math.Round(ApuntesTemporales.Sum(Function(x) x.Debe), 2, MidpointRounding.AwayFromZero)
            SaldoHaberTmp = Math.Round(ApuntesTemporales.Sum(Function(x) x.Haber), 2, MidpointRounding.AwayFromZero)
        End If

        ' Worked example: initial 70, debit 250.46 and credit 50 give a final balance of 270.46.
        ' All three parts are already rounded, so the result gets no further rounding and is plain
        ' Double arithmetic.
        SaldoFinalTmp = SaldoInicialTmp + SaldoDebeTmp - SaldoHaberTmp
    End Sub
    ''' <summary>
    ''' Results of the latest RellenaApuntesTemporales call. They are not mapped and stay 0 until
    ''' the method runs.
    ''' </summary>
    Public Property SaldoInicialTmp As Double
    Public Property SaldoDebeTmp As Double
    Public Property SaldoHaberTmp As Double
    Public Property SaldoFinalTmp As Double

    ''' <summary>
    ''' Get-or-create by account number and exercise. An existing account comes back untouched, so
    ''' the Descripcion and Observaciones arguments are ignored for it. A new account is flagged
    ''' EsCuentaFinal whatever its length and is saved at once. SaveChanges writes every pending
    ''' change in the given context, not only this account.
    ''' </summary>
    Public Shared Function CreaCuenta(ByVal bd As gestionseltefenEntities, ByVal idEjercicio As Integer, ByVal NumeroCuenta As String, ByVal Descripcion As String, Optional ByVal Observaciones As String = "") As bdGestionSeltefen.cuentas
        ' A duplicate call with the same number and exercise finds the saved row here, so repeated
        ' calls create only one account.
        Dim nvaCuenta = bd.cuentas.FirstOrDefault(Function(x) x.NumeroCuenta = NumeroCuenta And x.idEjercicio = idEjercicio)
        If nvaCuenta Is Nothing Then
            nvaCuenta = New cuentas
            With nvaCuenta
                .NumeroCuenta = NumeroCuenta
                .idEjercicio = idEjercicio
                .Denominacion = Descripcion.Acortar(150)
                .EsCuentaFinal = True
                .Observaciones = Observaciones
            End With
            bd.cuentas.AddObject(nvaCuenta)
            bd.SaveChanges()
        End If
        Return nvaCuenta
    End Function

    Public Shared Function CreaCuenta(ByVal bd As gestionseltefenEntities, ByVal Fecha As Date, ByVal NumeroCuenta As String, ByVal Descripcion As String, Optional ByVal Observaciones As String = "") As bdGestionSeltefen.cuentas
        ' Takes the first exercise whose FechaInicio to FechaFin range contains the date, with
        ' both ends inclusive. A date outside every exercise raises an exception and no account is
        ' created.
        Dim nvoEjercicio = bd.ejercicioscontables.FirstOrDefault(Function(x) x.FechaInicio <= Fecha And x.FechaFin >= Fecha)
        If nvoEjercicio Is Nothing Then
            Throw New Exception($"No existe ningún ejercicio abierto para la fecha {Fecha.ToString}")
        End If
        ' Delegates to the id overload, so the same get-or-create rule applies.
        Return CreaCuenta(bd, nvoEjercicio.idEjercicio, NumeroCuenta, Descripcion, Observaciones)
    End Function

    ''' <summary>
    ''' Balance with the closing entry's effect taken out. It finds the first Cierre entry of the
    ''' account's exercise, sums the debit and credit of that entry's lines on this account or any
    ''' descendant, and reverses them against TotalSaldo. With TotalSaldo 300 and closing lines of
    ''' debit 50 and credit 0, the result is 250.
    ''' </summary>
    Public ReadOnly Property TotalSaldoAntesCierre As Double
        Get
            ' Reads through the ejercicioscontables navigation property, so that relation must
            ' resolve for this instance.
            Dim asientoCierre = ejercicioscontables.asientos.FirstOrDefault(Function(x) x.Tipo = cAsientos.TipoAsientoEnum.Cierre)
            If asientoCierre Is Nothing Then
                'Si no hay asiento de cierre devuelvo el saldo final
                Return TotalSaldo
            End If

            ' Uses the same prefix rule as RellenaApuntesTemporales, so a parent includes the
            ' closing lines of its descendants. These sums are not rounded.
            Dim TotalDebe = asientoCierre.apuntes.Where(Function(x) x.cuentas.NumeroCuenta.StartsWith(Me.NumeroCuenta)).Sum(Function(x) x.Debe)
            Dim TotalHaber = asientoCierre.apuntes.Where(Function(x) x.cuentas.NumeroCuenta.StartsWith(Me.NumeroCuenta)).Sum(Function(x) x.Haber)

            Return TotalSaldo - TotalDebe + TotalHaber
        End Get
    End Property
    ''' <summary>
    ''' Primer grupo (un dígito)
    ''' </summary>
    Public ReadOnly Property Grupo1() As String
        Get
            ' Label of the one-digit ancestor in the form number, " - ", denomination. For 4300001
            ' it gives "4 - " plus the name of account 4. It is empty when the number has one
            ' digit or fewer, so a group never labels itself. First throws if the exercise has no
            ' such ancestor.
            If NumeroCuenta.Length > 1 Then
                Dim rNumeroCuenta As String = NumeroCuenta.Substring(0, 1)
                ' Searches the exercise's own cuentas collection through navigation, not a
                ' separate query on a context.
                Return rNumeroCuenta & " - " & ejercicioscontables.cuentas.First(Function(x) x.NumeroCuenta = rNumeroCuenta).Denominacion
            Else
                Return ""
            End If

        End Get
    End Property
    ''' <summary>
    ''' Same rule for the two-digit ancestor. Account 43 returns empty, while 430 returns "43 - "
    ''' with the name of account 43.
    ''' </summary>
    Public ReadOnly Property Grupo2() As String
        Get
            If NumeroCuenta.Length > 2 Then
                Dim rNumeroCuenta As String = NumeroCuenta.Substring(0, 2)
                Return rNumeroCuenta & " - " & ejercicioscontables.cuentas.First(Function(x) x.NumeroCuenta = rNumeroCuenta).Denominacion
            Else
                Return ""
            End If
        End Get
    End Property
    ''' <summary>
    ''' Three-digit ancestor. It appears only for numbers of four or more characters.
    ''' </summary>
    Public ReadOnly Property Grupo3() As String
        Get
            If NumeroCuenta.Length > 3 Then
                Dim rNumeroCuenta As String = NumeroCuenta.Substring(0, 3)
                Return rNumeroCuenta & " - " & ejercicioscontables.cuentas.First(Function(x) x.NumeroCuenta = rNumeroCuenta).Denominacion
            Else
                Return ""
            End If
        End Get
    End Property
    ''' <summary>
    ''' Four-digit ancestor. It appears only for numbers of five or more characters, so a
    ''' final-level account gets all four labels.
    ''' </summary>
    Public ReadOnly Property Grupo4() As String
        Get
            If NumeroCuenta.Length > 4 Then
                Dim rNumeroCuenta As String = NumeroCuenta.Substring(0, 4)
                Return rNumeroCuenta & " - " & ejercicioscontables.cuentas.First(Function(x) x.NumeroCuenta = rNumeroCuenta).Denominacion
            Else
                Return ""
            End If
        End Get
    End Property

    ''' <summary>
    ''' Context created on the first read of bd and kept for the life of the instance. Only the
    ''' CuentaSuperior properties use it, because RellenaApuntesTemporales and Obtiene_vf_cuenta
    ''' declare a local bd that hides it.
    ''' </summary>
    Private _bd As gestionseltefenEntities
    Public ReadOnly Property bd As gestionseltefenEntities
        Get
            If _bd Is Nothing Then
                _bd = ObtieneContexto()
            End If
            Return _bd
        End Get
    End Property

    ''' <summary>
    ''' Ancestor entity at each prefix length, fetched through the cached context and filtered by
    ''' this idEjercicio. The thresholds differ. CuentaSuperior1 is Nothing only for a one-digit
    ''' number. The other three need a number strictly longer than the prefix, so account 43 has a
    ''' CuentaSuperior1 but no CuentaSuperior2. First throws when the ancestor row is missing.
    ''' </summary>
    Public ReadOnly Property CuentaSuperior1 As cuentas
        Get
            If NumeroCuenta.Length = 1 Then
                Return Nothing
            Else
                Dim rNumeroCuenta As String = NumeroCuenta.Substring(0, 1)
                Return bd.cuentas.First(Function(x) x.NumeroCuenta = rNumeroCuenta And x.idEjercicio = idEjercicio)
            End If
        End Get
    End Property
    ''' <summary>
    ''' Needs three or more characters; for 430 it returns account 43 of the same exercise.
    ''' </summary>
    Public ReadOnly Property CuentaSuperior2 As cuentas
        Get
            If NumeroCuenta.Length < 3 Then
                Return Nothing
            Else
                Dim rNumeroCuenta As String = NumeroCuenta.Substring(0, 2)
                Return bd.cuentas.First(Function(x) x.NumeroCuenta = rNumeroCuenta And x.idEjercicio = idEjercicio)
            End If
        End Get
    End Property
    ''' <summary>
    ''' Needs four or more characters; for 4300001 it returns account 430.
    ''' </summary>
    Public ReadOnly Property CuentaSuperior3 As cuentas
        Get
            If NumeroCuenta.Length < 4 Then
                Return Nothing
            Else
                Dim rNumeroCuenta As String = NumeroCuenta.Substring(0, 3)
                Return bd.cuentas.First(Function(x) x.NumeroCuenta = rNumeroCuenta And x.idEjercicio = idEjercicio)
            End If
        End Get
    End Property
    ''' <summary>
    ''' Needs five or more characters; for a final-level account it returns the four-digit ancestor.
    ''' </summary>
    Public ReadOnly Property CuentaSuperior4 As cuentas
        Get
            If NumeroCuenta.Length < 5 Then
                Return Nothing
            Else
                Dim rNumeroCuenta As String = NumeroCuenta.Substring(0, 4)
                Return bd.cuentas.First(Function(x) x.NumeroCuenta = rNumeroCuenta And x.idEjercicio = idEjercicio)
            End If
        End Get
    End Property

    ''' <summary>
    ''' Longitud de la cuenta
    ''' </summary>
    Public ReadOnly Property Nivel As Integer
        Get
            ' Length of the account number after NothingAVacio. Obtiene_vf_cuenta treats 0 as the
            ' empty-record case and LongitudCuentaFinal as the final level.
            Return NumeroCuenta.NothingAVacio.Length
        End Get
    End Property

    ''' <summary>
    ''' Cache for the vf_cuentas record. It is filled on the first read of ValoresExtendidos and
    ''' never cleared in this class, so the figures stay as first loaded for the life of the
    ''' instance.
    ''' </summary>
    Private _ValoresExtendidos As vf_cuentas
    Public ReadOnly Property ValoresExtendidos() As vf_cuentas
        Get
            If _ValoresExtendidos Is Nothing Then
                _ValoresExtendidos = Obtiene_vf_cuenta()
            End If
            Return _ValoresExtendidos
        End Get
    End Property

    ''' <summary>
    ''' Builds the extended figures in one of three ways, then labels the ancestor groups. A
    ''' final-level account reads its own vf_cuentas row by idCuenta. A zero-length number gets an
    ''' all-zero, empty record. Any other length sums, field by field, every vf_cuentas row of the
    ''' same exercise whose number starts with this one, rounding each sum to two decimals away from
    ''' zero, and takes its descriptive fields from this entity.
    ''' </summary>
    Public Function Obtiene_vf_cuenta() As vf_cuentas

        Try


            ' A local context that hides the cached bd property for the whole method.
            Dim bd As gestionseltefenEntities = ObtieneContexto()
            Dim Listado As List(Of bdGestionSeltefen.vf_cuentas)
            Dim rValoresExtendidos As vf_cuentas
            If Me.Nivel = bdGestionSeltefen.cuentas.LongitudCuentaFinal Then
                ' First throws when the view has no row for this idCuenta. That exception reaches
                ' the caller through the outer handler.
                rValoresExtendidos = bd.vf_cuentas.First(Function(x) x.idCuenta = Me.idCuenta)
            ElseIf Me.Nivel = 0 Then
                ' Every numeric field is 0 and every text field is empty, so readers get zeros
                ' instead of a Nothing record.
                rValoresExtendidos = New vf_cuentas With {
                    .idCuenta = 0,
                    .idEjercicio = 0,
                    .Mote = "",
                    .Denominacion = "",
                    .idEmpresaAmortizacion = 0,
                    .NumeroCuenta = "",
                    .Observaciones = "",
                    .PresupuestoEnero = 0,
                    .PresupuestoFebrero = 0,
                    .PresupuestoMarzo = 0,
                    .PresupuestoAbril = 0,
                    .PresupuestoMayo = 0,
                    .PresupuestoJunio = 0,
                    .PresupuestoJulio = 0,
                    .PresupuestoAgosto = 0,
                    .PresupuestoSeptiembre = 0,
                    .PresupuestoOctubre = 0,
                    .PresupuestoNoviembre = 0,
                    .PresupuestoDiciembre = 0,
                    .DebeEnero = 0,
                    .DebeFebrero = 0,
                    .DebeMarzo = 0,
                    .DebeAbril = 0,
                    .DebeMayo = 0,
                    .DebeJunio = 0,
                    .DebeJulio = 0,
                    .DebeAgosto = 0,
                    .DebeSeptiembre = 0,
                    .DebeOctubre = 0,
                    .DebeNoviembre = 0,
                    .DebeDiciembre = 0,
                    .HaberEnero = 0,
                    .HaberFebrero = 0,
                    .HaberMarzo = 0,
                    .HaberAbril = 0,
                    .HaberMayo = 0,
                    .HaberJunio = 0,
                    .HaberJulio = 0,
                    .HaberAgosto = 0,
                    .HaberSeptiembre = 0,
                    .HaberOctubre = 0,
                    .HaberNoviembre = 0,
                    .HaberDiciembre = 0,
                    .TotalDebe = 0,
                    .TotalHaber = 0
                }
            Else
                ' Prefix match within the exercise. For 430 it takes any row numbered 430 and
                ' every longer number starting with 430 that the view lists.
                Listado = bd.vf_cuentas.Where(Function(x) x.NumeroCuenta.StartsWith(Me.NumeroCuenta) And x.idEjercicio = Me.idEjercicio).ToList


                ' Two rows with PresupuestoEnero of 100.10 and 50.25 give 150.35. The monthly
                ' debit and credit fields pass through NothingA0 before summing, while the budget
                ' and total fields are summed as they are.
                rValoresExtendidos = New vf_cuentas With {
                    .idCuenta = Me.idCuenta,
                    .idEjercicio = Me.idEjercicio,
                    .Mote = Me.Mote,
                    .Denominacion = Me.Denominacion,
                    .idEmpresaAmortizacion = Me.idEmpresaAmortizacion,
                    .NumeroCuenta = Me.NumeroCuenta,
                    .Observaciones = Me.Observaciones,
                    .PresupuestoEnero = Math.Round(Listado.Sum(Function(x) x.PresupuestoEnero), 2, MidpointRounding.AwayFromZero),
                    .PresupuestoFebrero = Math.Round(Listado.Sum(Function(x) x.PresupuestoFebrero), 2, MidpointRounding.AwayFromZero),
                    .PresupuestoMarzo = Math.Round(Listado.Sum(Function(x) x.PresupuestoMarzo), 2, MidpointRounding.AwayFromZero),
                    .PresupuestoAbril = Math.Round(Listado.Sum(Function(x) x.PresupuestoAbril), 2, MidpointRounding.AwayFromZero),
                    .PresupuestoMayo = Math.Round(Listado.Sum(Function(x) x.PresupuestoMayo), 2, MidpointRounding.AwayFromZero),
                    .PresupuestoJunio = Math.Round(Listado.Sum(Function(x) x.PresupuestoJunio), 2, MidpointRounding.AwayFromZero),
                    .PresupuestoJulio = Math.Round(Listado.Sum(Function(x) x.PresupuestoJulio), 2, MidpointRounding.AwayFromZero),
                    .PresupuestoAgosto = Math.Round(Listado.Sum(Function(x) x.PresupuestoAgosto), 2, MidpointRounding.AwayFromZero),
                    .PresupuestoSeptiembre = Math.Round(Listado.Sum(Function(x) x.PresupuestoSeptiembre), 2, MidpointRounding.AwayFromZero),
                    .PresupuestoOctubre = Math.Round(Listado.Sum(Function(x) x.PresupuestoOctubre), 2, MidpointRounding.AwayFromZero),
                    .PresupuestoNoviembre = Math.Round(Listado.Sum(Function(x) x.PresupuestoNoviembre), 2, MidpointRounding.AwayFromZero),
                    .PresupuestoDiciembre = Math.Round(Listado.Sum(Function(x) x.PresupuestoDiciembre), 2, MidpointRounding.AwayFromZero),
                    .DebeEnero = Math.Round(Listado.Sum(Function(x) x.DebeEnero.NothingA0), 2, MidpointRounding.AwayFromZero),
                    .DebeFebrero = Math.Round(Listado.Sum(Function(x) x.DebeFebrero.NothingA0), 2, MidpointRounding.AwayFromZero),
                    .DebeMarzo = Math.Round(Listado.Sum(Function(x) x.DebeMarzo.NothingA0), 2, MidpointRounding.AwayFromZero),
                    .DebeAbril = Math.Round(Listado.Sum(Function(x) x.DebeAbril.NothingA0), 2, MidpointRounding.AwayFromZero),
                    .DebeMayo = Math.Round(Listado.Sum(Function(x) x.DebeMayo.NothingA0), 2, MidpointRounding.AwayFromZero),
                    .DebeJunio = Math.Round(Listado.Sum(Function(x) x.DebeJunio.NothingA0), 2, MidpointRounding.AwayFromZero),
                    .DebeJulio = Math.Round(Listado.Sum(Function(x) x.DebeJulio.NothingA0), 2, MidpointRounding.AwayFromZero),
                    .DebeAgosto = Math.Round(Listado.Sum(Function(x) x.DebeAgosto.NothingA0), 2, MidpointRounding.AwayFromZero),
                    .DebeSeptiembre = Math.Round(Listado.Sum(Function(x) x.DebeSeptiembre.NothingA0), 2, MidpointRounding.AwayFromZero),
                    .DebeOctubre = Math.Round(Listado.Sum(Function(x) x.DebeOctubre.NothingA0), 2, MidpointRounding.AwayFromZero),
                    .DebeNoviembre = Math.Round(Listado.Sum(Function(x) x.DebeNoviembre.NothingA0), 2, MidpointRounding.AwayFromZero),
                    .DebeDiciembre = Math.Round(Listado.Sum(Function(x) x.DebeDiciembre.NothingA0), 2, MidpointRounding.AwayFromZero),
                    .HaberEnero = Math.Round(Listado.Sum(Function(x) x.HaberEnero.NothingA0), 2, MidpointRounding.AwayFromZero),
                    .HaberFebrero = Math.Round(Listado.Sum(Function(x) x.HaberFebrero.NothingA0), 2, MidpointRounding.AwayFromZero),
                    .HaberMarzo = Math.Round(Listado.Sum(Function(x) x.HaberMarzo.NothingA0), 2, MidpointRounding.AwayFromZero),
                    .HaberAbril = Math.Round(Listado.Sum(Function(x) x.HaberAbril.NothingA0), 2, MidpointRounding.AwayFromZero),
                    .HaberMayo = Math.Round(Listado.Sum(Function(x) x.HaberMayo.NothingA0), 2, MidpointRounding.AwayFromZero),
                    .HaberJunio = Math.Round(Listado.Sum(Function(x) x.HaberJunio.NothingA0), 2, MidpointRounding.AwayFromZero),
                    .HaberJulio = Math.Round(Listado.Sum(Function(x) x.HaberJulio.NothingA0), 2, MidpointRounding.AwayFromZero),
                    .HaberAgosto = Math.Round(Listado.Sum(Function(x) x.HaberAgosto.NothingA0), 2, MidpointRounding.AwayFromZero),
                    .HaberSeptiembre = Math.Round(Listado.Sum(Function(x) x.HaberSeptiembre.NothingA0), 2, MidpointRounding.AwayFromZero),
                    .HaberOctubre = Math.Round(Listado.Sum(Function(x) x.HaberOctubre.NothingA0), 2, MidpointRounding.AwayFromZero),
                    .HaberNoviembre = Math.Round(Listado.Sum(Function(x) x.HaberNoviembre.NothingA0), 2, MidpointRounding.AwayFromZero),
                    .HaberDiciembre = Math.Round(Listado.Sum(Function(x) x.HaberDiciembre.NothingA0), 2, MidpointRounding.AwayFromZero),
                    .TotalDebe = Math.Round(Listado.Sum(Function(x) x.TotalDebe), 2, MidpointRounding.AwayFromZero),
                    .TotalHaber = Math.Round(Listado.Sum(Function(x) x.TotalHaber), 2, MidpointRounding.AwayFromZero)
                }
            End If


            ' Failures while labelling get the account number added to the message before they
            ' propagate.
            Try


                ' Skipped for the zero-length case, so the empty record gets no group labels. The
                ' deeper levels are nested, and each one checks the record's own Nivel before
                ' reading a longer prefix.
                If Me.Nivel > 0 Then
                    ' This label puts a single space between number and name, unlike the " - "
                    ' format of this entity's Grupo properties.
                    Dim Cuenta01 = bd.cuentas.First(Function(x) x.NumeroCuenta = rValoresExtendidos.NumeroCuenta.Substring(0, 1) And x.idEjercicio = Me.idEjercicio)
                    rValoresExtendidos.Grupo1 = Cuenta01.NumeroCuenta & " " & Cuenta01.Denominacion
                    If rValoresExtendidos.Nivel > 1 Then
                        Dim Cuenta02 = bd.cuentas.First(Function(x) x.NumeroCuenta = rValoresExtendidos.NumeroCuenta.Substring(0, 2) And x.idEjercicio = Me.idEjercicio)
                        rValoresExtendidos.Grupo2 = Cuenta02.NumeroCuenta & " " & Cuenta02.Denominacion
                        If rValoresExtendidos.Nivel > 2 Then
                            Dim Cuenta03 = bd.cuentas.First(Function(x) x.NumeroCuenta = rValoresExtendidos.NumeroCuenta.Substring(0, 3) And x.idEjercicio = Me.idEjercicio)
                            rValoresExtendidos.Grupo3 = Cuenta03.NumeroCuenta & " " & Cuenta03.Denominacion
                            If rValoresExtendidos.Nivel > 3 Then
                                Dim Cuenta04 = bd.cuentas.First(Function(x) x.NumeroCuenta = rValoresExtendidos.NumeroCuenta.Substring(0, 4) And x.idEjercicio = Me.idEjercicio)
                                rValoresExtendidos.Grupo4 = Cuenta04.NumeroCuenta & " " & Cuenta04.Denominacion
                            End If
                        End If
                    End If
                End If
            Catch ex As Exception
                ' Includes the account number so a missing ancestor can be traced to the account
                ' that asked for it. The original exception is kept as InnerException.
                Throw New Exception($"Error obteniendo cuentas intermedia de la cuenta {Me.NumeroCuenta} {ex.Message}", ex)
            End Try
            Return rValoresExtendidos
        Catch ex As Exception
            ' Rewraps with the same message and keeps the original exception reachable as
            ' InnerException.
            Throw New Exception(ex.Message, ex)
        End Try


    End Function
    ''' <summary>
    ''' Monthly balances come straight from the vf_cuentas record. The first read of any of these
    ''' properties runs Obtiene_vf_cuenta and its queries, and later reads reuse the cached record.
    ''' </summary>
    Public ReadOnly Property SaldoEnero() As Double
        Get
            Return ValoresExtendidos.SaldoEnero
        End Get
    End Property
    Public ReadOnly Property SaldoFebrero() As Double
        Get
            Return ValoresExtendidos.SaldoFebrero
        End Get
    End Property
    Public ReadOnly Property SaldoMarzo() As Double
        Get
            Return ValoresExtendidos.SaldoMarzo
        End Get
    End Property
    Public ReadOnly Property SaldoAbril() As Double
        Get
            Return ValoresExtendidos.SaldoAbril
        End Get
    End Property
    Public ReadOnly Property SaldoMayo() As Double
        Get
            Return ValoresExtendidos.SaldoMayo
        End Get
    End Property
    Public ReadOnly Property SaldoJunio() As Double
        Get
            Return ValoresExtendidos.SaldoJunio
        End Get
    End Property
    Public ReadOnly Property SaldoJulio() As Double
        Get
            Return ValoresExtendidos.SaldoJulio
        End Get
    End Property
    Public ReadOnly Property SaldoAgosto() As Double
        Get
            Return ValoresExtendidos.SaldoAgosto
        End Get
    End Property
    Public ReadOnly Property SaldoSeptiembre() As Double
        Get
            Return ValoresExtendidos.SaldoSeptiembre
        End Get
    End Property
    Public ReadOnly Property SaldoOctubre() As Double
        Get
            Return ValoresExtendidos.SaldoOctubre
        End Get
    End Property
    Public ReadOnly Property SaldoNoviembre() As Double
        Get
            Return ValoresExtendidos.SaldoNoviembre
        End Get
    End Property
    Public ReadOnly Property SaldoDiciembre() As Double
        Get
            Return ValoresExtendidos.SaldoDiciembre
        End Get
    End Property
    ''' <summary>
    ''' TotalSaldoAntesCierre starts from this value and reverses the closing entry's lines from it.
    ''' </summary>
    Public ReadOnly Property TotalSaldo() As Double
        Get
            Return ValoresExtendidos.TotalSaldo
        End Get
    End Property


    ''' <summary>
    ''' Sum of this entity's own twelve budget fields, rounded to two decimals; twelve months of 100
    ''' give 1200. It does not use ValoresExtendidos, so a non-final account shows its own stored
    ''' budget, not the sum over its descendants.
    ''' </summary>
    Public ReadOnly Property TotalPresupuestado() As Double
        Get
            Return Math.Round(Me.PresupuestoEnero + Me.PresupuestoFebrero + Me.PresupuestoMarzo + Me.PresupuestoAbril + Me.PresupuestoMayo + Me.PresupuestoJunio + Me.PresupuestoJulio + Me.PresupuestoAgosto + Me.PresupuestoSeptiembre + Me.PresupuestoOctubre + Me.PresupuestoNoviembre + Me.PresupuestoDiciembre, 2, MidpointRounding.AwayFromZero)
        End Get
    End Property
    ''' <summary>
    ''' TotalPresupuestado has no backing field, and the budget setters raise only their own names.
    ''' Call this after editing a month so bound views re-read the total.
    ''' </summary>
    Public Sub ActualizaTotalPresupuestado()
        OnPropertyChanged("TotalPresupuestado")
    End Sub

    ''' <summary>
    ''' Deviation figures come from the cached vf_cuentas record. Editing budget fields on this
    ''' entity does not recompute them until a new instance loads the record.
    ''' </summary>
    Public ReadOnly Property DesvioPresupuestoEnero() As Double
        Get
            Return ValoresExtendidos.DesvioPresupuestoEnero
        End Get
    End Property
    Public ReadOnly Property DesvioPresupuestoFebrero() As Double
        Get
            Return ValoresExtendidos.DesvioPresupuestoFebrero
        End Get
    End Property
    Public ReadOnly Property DesvioPresupuestoMarzo() As Double
        Get
            Return ValoresExtendidos.DesvioPresupuestoMarzo
        End Get
    End Property
    Public ReadOnly Property DesvioPresupuestoAbril() As Double
        Get
            Return ValoresExtendidos.DesvioPresupuestoAbril
        End Get
    End Property
    Public ReadOnly Property DesvioPresupuestoMayo() As Double
        Get
            Return ValoresExtendidos.DesvioPresupuestoMayo
        End Get
    End Property
    Public ReadOnly Property DesvioPresupuestoJunio() As Double
        Get
            Return ValoresExtendidos.DesvioPresupuestoJunio
        End Get
    End Property
    Public ReadOnly Property DesvioPresupuestoJulio() As Double
        Get
            Return ValoresExtendidos.DesvioPresupuestoJulio
        End Get
    End Property
    Public ReadOnly Property DesvioPresupuestoAgosto() As Double
        Get
            Return ValoresExtendidos.DesvioPresupuestoAgosto
        End Get
    End Property
    Public ReadOnly Property DesvioPresupuestoSeptiembre() As Double
        Get
            Return ValoresExtendidos.DesvioPresupuestoSeptiembre
        End Get
    End Property
    Public ReadOnly Property DesvioPresupuestoOctubre() As Double
        Get
            Return ValoresExtendidos.DesvioPresupuestoOctubre
        End Get
    End Property
    Public ReadOnly Property DesvioPresupuestoNoviembre() As Double
        Get
            Return ValoresExtendidos.DesvioPresupuestoNoviembre
        End Get
    End Property
    Public ReadOnly Property DesvioPresupuestoDiciembre() As Double
        Get
            Return ValoresExtendidos.DesvioPresupuestoDiciembre
        End Get
    End Property
    ''' <summary>
    ''' Yearly deviation, read from the same cached record as the monthly ones.
    ''' </summary>
    Public ReadOnly Property DesvioPresupuestoTotal() As Double
        Get
            Return ValoresExtendidos.DesvioPresupuestoTotal
        End Get
    End Property

    ''' <summary>
    ''' Percentage deviations follow the same caching rule as the absolute ones.
    ''' </summary>
    Public ReadOnly Property PorcentajeDesvioPresupuestoEnero() As Double
        Get
            Return ValoresExtendidos.PorcentajeDesvioPresupuestoEnero
        End Get
    End Property
    Public ReadOnly Property PorcentajeDesvioPresupuestoFebrero() As Double
        Get
            Return ValoresExtendidos.PorcentajeDesvioPresupuestoFebrero
        End Get
    End Property
    Public ReadOnly Property PorcentajeDesvioPresupuestoMarzo() As Double
        Get
            Return ValoresExtendidos.PorcentajeDesvioPresupuestoMarzo
        End Get
    End Property
    Public ReadOnly Property PorcentajeDesvioPresupuestoAbril() As Double
        Get
            Return ValoresExtendidos.PorcentajeDesvioPresupuestoAbril
        End Get
    End Property
    Public ReadOnly Property PorcentajeDesvioPresupuestoMayo() As Double
        Get
            Return ValoresExtendidos.PorcentajeDesvioPresupuestoMayo
        End Get
    End Property
    Public ReadOnly Property PorcentajeDesvioPresupuestoJunio() As Double
        Get
            Return ValoresExtendidos.PorcentajeDesvioPresupuestoJunio
        End Get
    End Property
    Public ReadOnly Property PorcentajeDesvioPresupuestoJulio() As Double
        Get
            Return ValoresExtendidos.PorcentajeDesvioPresupuestoJulio
        End Get
    End Property
    Public ReadOnly Property PorcentajeDesvioPresupuestoAgosto() As Double
        Get
            Return ValoresExtendidos.PorcentajeDesvioPresupuestoAgosto
        End Get
    End Property
    Public ReadOnly Property PorcentajeDesvioPresupuestoSeptiembre() As Double
        Get
            Return ValoresExtendidos.PorcentajeDesvioPresupuestoSeptiembre
        End Get
    End Property
    Public ReadOnly Property PorcentajeDesvioPresupuestoOctubre() As Double
        Get
            Return ValoresExtendidos.PorcentajeDesvioPresupuestoOctubre
        End Get
    End Property
    Public ReadOnly Property PorcentajeDesvioPresupuestoNoviembre() As Double
        Get
            Return ValoresExtendidos.PorcentajeDesvioPresupuestoNoviembre
        End Get
    End Property
    Public ReadOnly Property PorcentajeDesvioPresupuestoDiciembre() As Double
        Get
            Return ValoresExtendidos.PorcentajeDesvioPresupuestoDiciembre
        End Get
    End Property
    ''' <summary>
    ''' Yearly percentage deviation, read from the cached record.
    ''' </summary>
    Public ReadOnly Property PorcentajeDesvioPresupuestoTotal() As Double
        Get
            Return ValoresExtendidos.PorcentajeDesvioPresupuestoTotal
        End Get
    End Property

    ''' <summary>
    ''' Fixed list of tree levels: lengths 1, 2, 3, 4 and 8. Lengths 5 to 7 are absent, and the
    ''' final level is a literal 8, not LongitudCuentaFinal.
    ''' </summary>
    Public Shared Function ListadoGruposCuentas() As List(Of bdGestionSeltefen.GrupoCuenta)

        Dim rLista As New List(Of bdGestionSeltefen.GrupoCuenta)

        rLista.Add(New bdGestionSeltefen.GrupoCuenta With {.Nivel = 1, .Descripcion = "GRUPO INICIAL 1 DÍGITO"})
        rLista.Add(New bdGestionSeltefen.GrupoCuenta With {.Nivel = 2, .Descripcion = "GRUPO INTERMEDIO 2 DÍGITOS"})
        rLista.Add(New bdGestionSeltefen.GrupoCuenta With {.Nivel = 3, .Descripcion = "GRUPO INTERMEDIO 3 DÍGITOS"})
        rLista.Add(New bdGestionSeltefen.GrupoCuenta With {.Nivel = 4, .Descripcion = "GRUPO INTERMEDIO 4 DÍGITOS"})
        rLista.Add(New bdGestionSeltefen.GrupoCuenta With {.Nivel = 8, .Descripcion = "GRUPO FINAL 8 DÍGITOS"})

        Return rLista
    End Function

    ''' <summary>
    ''' Factory for a detached entity. It sets every non-nullable scalar but does not add the entity
    ''' to a context or save it. Mote, Observaciones and idEmpresaAmortizacion keep their defaults.
    ''' </summary>
    Public Shared Function Createcuentas(ByVal idCuenta As Integer, ByVal denominacion As String, ByVal presupuestoEnero As Double, ByVal presupuestoFebrero As Double, ByVal presupuestoMarzo As Double, ByVal presupuestoAbril As Double, ByVal presupuestoMayo As Double, ByVal presupuestoJunio As Double, ByVal presupuestoJulio As Double, ByVal presupuestoAgosto As Double, ByVal presupuestoSeptiembre As Double, ByVal presupuestoOctubre As Double, ByVal presupuestoNoviembre As Double, ByVal presupuestoDiciembre As Double, ByVal numeroCuenta As String, ByVal idEjercicio As Integer, ByVal esCuentaFinal As Boolean) As cuentas
        Dim cuentas = New cuentas()
        cuentas.idCuenta = idCuenta
        cuentas.Denominacion = denominacion
        cuentas.PresupuestoEnero = presupuestoEnero
        cuentas.PresupuestoFebrero = presupuestoFebrero
        cuentas.PresupuestoMarzo = presupuestoMarzo
        cuentas.PresupuestoAbril = presupuestoAbril
        cuentas.PresupuestoMayo = presupuestoMayo
        cuentas.PresupuestoJunio = presupuestoJunio
        cuentas.PresupuestoJulio = presupuestoJulio
        cuentas.PresupuestoAgosto = presupuestoAgosto
        cuentas.PresupuestoSeptiembre = presupuestoSeptiembre
        cuentas.PresupuestoOctubre = presupuestoOctubre
        cuentas.PresupuestoNoviembre = presupuestoNoviembre
        cuentas.PresupuestoDiciembre = presupuestoDiciembre
        cuentas.NumeroCuenta = numeroCuenta
        cuentas.idEjercicio = idEjercicio
        cuentas.EsCuentaFinal = esCuentaFinal

        Return cuentas
    End Function

    ''' <summary>
    ''' Entity key. Unlike the other scalar setters, this one reports a change only when the new
    ''' value differs from the stored one.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property idCuenta() As Integer
        Get
            Return _idCuenta
        End Get
        Set(ByVal value As Integer)
            If (_idCuenta <> value) Then
                ReportPropertyChanging("idCuenta")
                _idCuenta = StructuralObject.SetValidValue(value, "idCuenta")
                ReportPropertyChanged("idCuenta")
            End If
        End Set
    End Property

    Private _idCuenta As Integer

    ''' <summary>
    ''' Optional text. SetValidValue with True accepts Nothing, which Obtiene_vf_cuenta copies as it
    ''' is.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Mote() As String
        Get
            Return _Mote
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("Mote")
            _Mote = StructuralObject.SetValidValue(value, True, "Mote")
            ReportPropertyChanged("Mote")
        End Set
    End Property

    Private _Mote As String

    ''' <summary>
    ''' Required text. SetValidValue with False does not accept Nothing, so Descripcion and the
    ''' Grupo labels always have a name to show.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property Denominacion() As String
        Get
            Return _Denominacion
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("Denominacion")
            _Denominacion = StructuralObject.SetValidValue(value, False, "Denominacion")
            ReportPropertyChanged("Denominacion")
        End Set
    End Property

    Private _Denominacion As String

    ''' <summary>
    ''' Monthly budget fields. Each setter reports a change even when the value is the same, and
    ''' none of them raises TotalPresupuestado.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property PresupuestoEnero() As Double
        Get
            Return _PresupuestoEnero
        End Get
        Set(ByVal value As Double)
            ReportPropertyChanging("PresupuestoEnero")
            _PresupuestoEnero = StructuralObject.SetValidValue(value, "PresupuestoEnero")
            ReportPropertyChanged("PresupuestoEnero")
        End Set
    End Property

    Private _PresupuestoEnero As Double

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property PresupuestoFebrero() As Double
        Get
            Return _PresupuestoFebrero
        End Get
        Set(ByVal value As Double)
            ReportPropertyChanging("PresupuestoFebrero")
            _PresupuestoFebrero = StructuralObject.SetValidValue(value, "PresupuestoFebrero")
            ReportPropertyChanged("PresupuestoFebrero")
        End Set
    End Property

    Private _PresupuestoFebrero As Double

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property PresupuestoMarzo() As Double
        Get
            Return _PresupuestoMarzo
        End Get
        Set(ByVal value As Double)
            ReportPropertyChanging("PresupuestoMarzo")
            _PresupuestoMarzo = StructuralObject.SetValidValue(value, "PresupuestoMarzo")
            ReportPropertyChanged("PresupuestoMarzo")
        End Set
    End Property

    Private _PresupuestoMarzo As Double

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property PresupuestoAbril() As Double
        Get
            Return _PresupuestoAbril
        End Get
        Set(ByVal value As Double)
            ReportPropertyChanging("PresupuestoAbril")
            _PresupuestoAbril = StructuralObject.SetValidValue(value, "PresupuestoAbril")
            ReportPropertyChanged("PresupuestoAbril")
        End Set
    End Property

    Private _PresupuestoAbril As Double

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property PresupuestoMayo() As Double
        Get
            Return _PresupuestoMayo
        End Get
        Set(ByVal value As Double)
            ReportPropertyChanging("PresupuestoMayo")
            _PresupuestoMayo = StructuralObject.SetValidValue(value, "PresupuestoMayo")
            ReportPropertyChanged("PresupuestoMayo")
        End Set
    End Property

    Private _PresupuestoMayo As Double

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property PresupuestoJunio() As Double
        Get
            Return _PresupuestoJunio
        End Get
        Set(ByVal value As Double)
            ReportPropertyChanging("PresupuestoJunio")
            _PresupuestoJunio = StructuralObject.SetValidValue(value, "PresupuestoJunio")
            ReportPropertyChanged("PresupuestoJunio")
        End Set
    End Property

    Private _PresupuestoJunio As Double

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property PresupuestoJulio() As Double
        Get
            Return _PresupuestoJulio
        End Get
        Set(ByVal value As Double)
            ReportPropertyChanging("PresupuestoJulio")
            _PresupuestoJulio = StructuralObject.SetValidValue(value, "PresupuestoJulio")
            ReportPropertyChanged("PresupuestoJulio")
        End Set
    End Property

    Private _PresupuestoJulio As Double

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property PresupuestoAgosto() As Double
        Get
            Return _PresupuestoAgosto
        End Get
        Set(ByVal value As Double)
            ReportPropertyChanging("PresupuestoAgosto")
            _PresupuestoAgosto = StructuralObject.SetValidValue(value, "PresupuestoAgosto")
            ReportPropertyChanged("PresupuestoAgosto")
        End Set
    End Property

    Private _PresupuestoAgosto As Double

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property PresupuestoSeptiembre() As Double
        Get
            Return _PresupuestoSeptiembre
        End Get
        Set(ByVal value As Double)
            ReportPropertyChanging("PresupuestoSeptiembre")
            _PresupuestoSeptiembre = StructuralObject.SetValidValue(value, "PresupuestoSeptiembre")
            ReportPropertyChanged("PresupuestoSeptiembre")
        End Set
    End Property

    Private _PresupuestoSeptiembre As Double

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property PresupuestoOctubre() As Double
        Get
            Return _PresupuestoOctubre
        End Get
        Set(ByVal value As Double)
            ReportPropertyChanging("PresupuestoOctubre")
            _PresupuestoOctubre = StructuralObject.SetValidValue(value, "PresupuestoOctubre")
            ReportPropertyChanged("PresupuestoOctubre")
        End Set
    End Property

    Private _PresupuestoOctubre As Double

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property PresupuestoNoviembre() As Double
        Get
            Return _PresupuestoNoviembre
        End Get
        Set(ByVal value As Double)
            ReportPropertyChanging("PresupuestoNoviembre")
            _PresupuestoNoviembre = StructuralObject.SetValidValue(value, "PresupuestoNoviembre")
            ReportPropertyChanged("PresupuestoNoviembre")
        End Set
    End Property

    Private _PresupuestoNoviembre As Double

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property PresupuestoDiciembre() As Double
        Get
            Return _PresupuestoDiciembre
        End Get
        Set(ByVal value As Double)
            ReportPropertyChanging("PresupuestoDiciembre")
            _PresupuestoDiciembre = StructuralObject.SetValidValue(value, "PresupuestoDiciembre")
            ReportPropertyChanged("PresupuestoDiciembre")
        End Set
    End Property

    Private _PresupuestoDiciembre As Double

    ''' <summary>
    ''' Optional text, filled by CreaCuenta from its last argument, which defaults to an empty
    ''' string.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Observaciones() As String
        Get
            Return _Observaciones
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("Observaciones")
            _Observaciones = StructuralObject.SetValidValue(value, True, "Observaciones")
            ReportPropertyChanged("Observaciones")
        End Set
    End Property

    Private _Observaciones As String

    ''' <summary>
    ''' Required. This string drives Nivel, every prefix lookup and the ancestor properties, so
    ''' changing it moves the account within the tree.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property NumeroCuenta() As String
        Get
            Return _NumeroCuenta
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("NumeroCuenta")
            _NumeroCuenta = StructuralObject.SetValidValue(value, False, "NumeroCuenta")
            ReportPropertyChanged("NumeroCuenta")
        End Set
    End Property

    Private _NumeroCuenta As String

    ''' <summary>
    ''' Exercise of the account. Prefix lookups match only accounts and lines of this same exercise.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property idEjercicio() As Integer
        Get
            Return _idEjercicio
        End Get
        Set(ByVal value As Integer)
            ReportPropertyChanging("idEjercicio")
            _idEjercicio = StructuralObject.SetValidValue(value, "idEjercicio")
            ReportPropertyChanged("idEjercicio")
        End Set
    End Property

    Private _idEjercicio As Integer

    ''' <summary>
    ''' Nullable id, copied into the aggregated vf_cuentas record by Obtiene_vf_cuenta.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property idEmpresaAmortizacion() As Nullable(Of Integer)
        Get
            Return _idEmpresaAmortizacion
        End Get
        Set(ByVal value As Nullable(Of Integer))
            ReportPropertyChanging("idEmpresaAmortizacion")
            _idEmpresaAmortizacion = StructuralObject.SetValidValue(value, "idEmpresaAmortizacion")
            ReportPropertyChanged("idEmpresaAmortizacion")
        End Set
    End Property

    Private _idEmpresaAmortizacion As Nullable(Of Integer)

    ''' <summary>
    ''' Stored flag only. The code here decides finality by number length, and CreaCuenta always
    ''' sets it True.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property EsCuentaFinal() As Boolean
        Get
            Return _EsCuentaFinal
        End Get
        Set(ByVal value As Boolean)
            ReportPropertyChanging("EsCuentaFinal")
            _EsCuentaFinal = StructuralObject.SetValidValue(value, "EsCuentaFinal")
            ReportPropertyChanged("EsCuentaFinal")
        End Set
    End Property

    Private _EsCuentaFinal As Boolean

    ''' <summary>
    ''' Lines posted to this account, held by the relationship manager. The final-level branch of
    ''' RellenaApuntesTemporales reads this collection. The setter ignores Nothing.
    ''' </summary>
    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("gestionseltefenModel", "apuntes_cuentas", "apuntes")>
    Public Property apuntes() As EntityCollection(Of apuntes)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of apuntes)("gestionseltefenModel.apuntes_cuentas", "apuntes")
        End Get
        Set(ByVal value As EntityCollection(Of apuntes))
            If (Not value Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of apuntes)("gestionseltefenModel.apuntes_cuentas", "apuntes", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' Owning exercise. Grupo1 to Grupo4 and TotalSaldoAntesCierre read its collections through
    ''' this reference.
    ''' </summary>
    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("gestionseltefenModel", "cuentas_ejercicioscontables", "ejercicioscontables")>
    Public Property ejercicioscontables() As ejercicioscontables
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of ejercicioscontables)("gestionseltefenModel.cuentas_ejercicioscontables", "ejercicioscontables").Value
        End Get
        Set(ByVal value As ejercicioscontables)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of ejercicioscontables)("gestionseltefenModel.cuentas_ejercicioscontables", "ejercicioscontables").Value = value
        End Set
    End Property

    ''' <summary>
    ''' The EntityReference behind ejercicioscontables, hidden from property grids. Setting Nothing
    ''' is ignored.
    ''' </summary>
    <BrowsableAttribute(False)>
    <DataMemberAttribute()>
    Public Property ejercicioscontablesReference() As EntityReference(Of ejercicioscontables)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of ejercicioscontables)("gestionseltefenModel.cuentas_ejercicioscontables", "ejercicioscontables")
        End Get
        Set(ByVal value As EntityReference(Of ejercicioscontables))
            If (Not value Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of ejercicioscontables)("gestionseltefenModel.cuentas_ejercicioscontables", "ejercicioscontables", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' Same get and set pattern as ejercicioscontables, over a separate association.
    ''' </summary>
    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("gestionseltefenModel", "cuentas_enumeraciones_01_Empresa", "enumeraciones")>
    Public Property enumeraciones() As enumeraciones
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of enumeraciones)("gestionseltefenModel.cuentas_enumeraciones_01_Empresa", "enumeraciones").Value
        End Get
        Set(ByVal value As enumeraciones)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of enumeraciones)("gestionseltefenModel.cuentas_enumeraciones_01_Empresa", "enumeraciones").Value = value
        End Set
    End Property

    ''' <summary>
    ''' The EntityReference behind enumeraciones, hidden from property grids. Setting Nothing is
    ''' ignored.
    ''' </summary>
    <BrowsableAttribute(False)>
    <DataMemberAttribute()>
    Public Property enumeracionesReference() As EntityReference(Of enumeraciones)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of enumeraciones)("gestionseltefenModel.cuentas_enumeraciones_01_Empresa", "enumeraciones")
        End Get
        Set(ByVal value As EntityReference(Of enumeraciones))
            If (Not value Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of enumeraciones)("gestionseltefenModel.cuentas_enumeraciones_01_Empresa", "enumeraciones", value)
            End If
        End Set
    End Property

End Class
