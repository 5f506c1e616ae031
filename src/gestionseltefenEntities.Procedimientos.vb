' Wraps nine stored-procedure function imports of the entity model as methods of the context. Five
' send an account id, twelve monthly budget amounts and a factor, three send an account id, a
' date, debit and credit amounts and a factor, and one sends a journal entry id, a date and an
' exercise id. Each method turns every Nullable argument into an ObjectParameter, holding the
' value when HasValue is True and a typed null otherwise, then passes them all in declaration
' order to ExecuteFunction on this same context and returns its Integer. The methods share no
' fields and never call one another, so they can be called in any order and any number of times.
' ExecuteFunction runs the procedure at once and does not save changes the context is tracking,
' which go through SaveChanges or GuardarCambios instead. Option Strict Off permits implicit
' narrowing and late binding in this file, while Option Explicit On still requires each parameter
' local to be declared with Dim.
Option Strict Off
Option Explicit On

Imports System.Data.Entity.Core.Objects
Imports System.Data.Entity.Core.Objects.DataClasses

Partial Public Class gestionseltefenEntities
    Inherits ObjectContext
    Implements tsWPF.ItsObjectContext
    ''' <summary>
    ''' Sends one account's budget to the ActualizaPresupuestoCuenta function import: an idCta,
    ''' twelve monthly amounts from PresupuestoEnero to PresupuestoDiciembre, and a Factor. Every
    ''' argument is optional. A missing one becomes a typed null, so the import always receives all
    ''' 14 parameters (1 id + 12 months + 1 Factor), whatever the caller leaves out.
    ''' </summary>
    Public Function ActualizaPresupuestoCuenta(idCta As Global.System.Nullable(Of Integer), presupuestoEnero As Global.System.Nullable(Of Double), presupuestoFebrero As Global.System.Nullable(Of Double), presupuestoMarzo As Global.System.Nullable(Of Double), presupuestoAbril As Global.System.Nullable(Of Double), presupuestoMayo As Global.System.Nullable(Of Double), presupuestoJunio As Global.System.Nullable(Of Double), presupuestoJulio As Global.System.Nullable(Of Double), presupuestoAgosto As Global.System.Nullable(Of Double), presupuestoSeptiembre As Global.System.Nullable(Of Double), presupuestoOctubre As Global.System.Nullable(Of Double), presupuestoNoviembre As Global.System.Nullable(Of Double), presupuestoDiciembre As Global.System.Nullable(Of Double), factor As Global.System.Nullable(Of Integer)) As Integer
        ' Each parameter local declared from here on is assigned in exactly one branch of its If,
        ' so all of them hold a parameter when ExecuteFunction is reached. A new block must keep
        ' its Else, or Nothing would be passed in its place. idCta left as Nothing does not stop
        ' the call; the import still runs with a null Integer in the first slot.
        Dim idCtaParameter As ObjectParameter
        ' ObjectParameter rejects Nothing as a value, because the value constructor takes the
        ' parameter's type from the value and a null gives it none. Each optional argument
        ' therefore branches on HasValue instead of passing the Nullable straight through, and
        ' every block below repeats this split.
        If idCta.HasValue Then
            ' Passing the Nullable itself is fine once HasValue is True, because it boxes to a
            ' plain Integer. For example, idCta = 42 arrives as Integer 42, not as a Nullable.
            idCtaParameter = New ObjectParameter("idCta", idCta)
        Else
            ' The Type overload builds a parameter that has a type but no value, so the procedure
            ' receives a null typed Integer rather than an untyped null. The type matches the one
            ' the HasValue branch produces, so the parameter has the same shape whichever branch
            ' runs.
            idCtaParameter = New ObjectParameter("idCta", GetType(Integer))
        End If
        ' PresupuestoEnero is the name matched against the import. The lowercase VB argument name
        ' presupuestoEnero plays no part, so renaming the argument is harmless while changing the
        ' string is not.
        Dim presupuestoEneroParameter As ObjectParameter
        ' A zero budget is not a missing one. 0.0 has HasValue True and is sent as 0, while
        ' Nothing is sent as a null Double. A caller who wants a month left as null must pass
        ' Nothing, not 0.
        If presupuestoEnero.HasValue Then
            ' For example, presupuestoEnero = 1500.5 produces a PresupuestoEnero parameter whose
            ' Value is 1500.5 and whose ParameterType is Double.
            presupuestoEneroParameter = New ObjectParameter("PresupuestoEnero", presupuestoEnero)
        Else
            ' A missing month goes out as a null Double, matching the type the HasValue branch
            ' gives a present month. The remaining eleven month blocks follow the same rule, each
            ' with its own parameter name.
            presupuestoEneroParameter = New ObjectParameter("PresupuestoEnero", GetType(Double))
        End If
        ' February is second of the twelve months and is passed third to ExecuteFunction, right
        ' after January. The months go in calendar order after idCta and before Factor.
        Dim presupuestoFebreroParameter As ObjectParameter
        If presupuestoFebrero.HasValue Then
            presupuestoFebreroParameter = New ObjectParameter("PresupuestoFebrero", presupuestoFebrero)
        Else
            presupuestoFebreroParameter = New ObjectParameter("PresupuestoFebrero", GetType(Double))
        End If
        ' Months are independent. Passing only Enero, Febrero and Marzo with the rest Nothing
        ' sends three numbers and nine null Doubles, and no month is filled in from another or set
        ' to zero here.
        Dim presupuestoMarzoParameter As ObjectParameter
        If presupuestoMarzo.HasValue Then
            presupuestoMarzoParameter = New ObjectParameter("PresupuestoMarzo", presupuestoMarzo)
        Else
            presupuestoMarzoParameter = New ObjectParameter("PresupuestoMarzo", GetType(Double))
        End If
        ' HasValue only tests for Nothing, so a negative amount, NaN or infinity in
        ' presupuestoAbril is sent as given. No range check happens in this method.
        Dim presupuestoAbrilParameter As ObjectParameter
        If presupuestoAbril.HasValue Then
            presupuestoAbrilParameter = New ObjectParameter("PresupuestoAbril", presupuestoAbril)
        Else
            presupuestoAbrilParameter = New ObjectParameter("PresupuestoAbril", GetType(Double))
        End If
        ' The Nullable arguments are passed ByVal, so building parameters never alters the
        ' caller's variables. A new ObjectParameter is created on every call rather than reused.
        Dim presupuestoMayoParameter As ObjectParameter
        If presupuestoMayo.HasValue Then
            presupuestoMayoParameter = New ObjectParameter("PresupuestoMayo", presupuestoMayo)
        Else
            presupuestoMayoParameter = New ObjectParameter("PresupuestoMayo", GetType(Double))
        End If
        ' For presupuestoJunio = Nothing, the Else branch yields a PresupuestoJunio parameter
        ' whose Value is Nothing and whose ParameterType is Double, the same type 0.0 would get
        ' through the other branch.
        Dim presupuestoJunioParameter As ObjectParameter
        If presupuestoJunio.HasValue Then
            presupuestoJunioParameter = New ObjectParameter("PresupuestoJunio", presupuestoJunio)
        Else
            presupuestoJunioParameter = New ObjectParameter("PresupuestoJunio", GetType(Double))
        End If
        ' Each month local is read exactly once, in the ExecuteFunction call, and is not touched
        ' again after its block.
        Dim presupuestoJulioParameter As ObjectParameter
        If presupuestoJulio.HasValue Then
            presupuestoJulioParameter = New ObjectParameter("PresupuestoJulio", presupuestoJulio)
        Else
            presupuestoJulioParameter = New ObjectParameter("PresupuestoJulio", GetType(Double))
        End If
        Dim presupuestoAgostoParameter As ObjectParameter
        If presupuestoAgosto.HasValue Then
            presupuestoAgostoParameter = New ObjectParameter("PresupuestoAgosto", presupuestoAgosto)
        Else
            presupuestoAgostoParameter = New ObjectParameter("PresupuestoAgosto", GetType(Double))
        End If
        Dim presupuestoSeptiembreParameter As ObjectParameter
        If presupuestoSeptiembre.HasValue Then
            presupuestoSeptiembreParameter = New ObjectParameter("PresupuestoSeptiembre", presupuestoSeptiembre)
        Else
            presupuestoSeptiembreParameter = New ObjectParameter("PresupuestoSeptiembre", GetType(Double))
        End If
        Dim presupuestoOctubreParameter As ObjectParameter
        If presupuestoOctubre.HasValue Then
            presupuestoOctubreParameter = New ObjectParameter("PresupuestoOctubre", presupuestoOctubre)
        Else
            presupuestoOctubreParameter = New ObjectParameter("PresupuestoOctubre", GetType(Double))
        End If
        ' When all twelve months are Nothing the call still goes out, with twelve null Doubles
        ' between idCta and Factor.
        Dim presupuestoNoviembreParameter As ObjectParameter
        If presupuestoNoviembre.HasValue Then
            presupuestoNoviembreParameter = New ObjectParameter("PresupuestoNoviembre", presupuestoNoviembre)
        Else
            presupuestoNoviembreParameter = New ObjectParameter("PresupuestoNoviembre", GetType(Double))
        End If
        ' Diciembre is the last month and is passed thirteenth, just before Factor.
        Dim presupuestoDiciembreParameter As ObjectParameter
        If presupuestoDiciembre.HasValue Then
            presupuestoDiciembreParameter = New ObjectParameter("PresupuestoDiciembre", presupuestoDiciembre)
        Else
            presupuestoDiciembreParameter = New ObjectParameter("PresupuestoDiciembre", GetType(Double))
        End If
        Dim factorParameter As ObjectParameter
        ' Factor is typed Integer, unlike the Double month amounts, so its null branch below uses
        ' GetType(Integer). If its type changes on one side of the If, the other side must change
        ' with it to keep the parameter's type the same.
        If factor.HasValue Then
            ' For factor = 3 the parameter carries Integer 3. Its sign and size are not checked,
            ' so a negative factor is sent as given.
            factorParameter = New ObjectParameter("Factor", factor)
        Else
            factorParameter = New ObjectParameter("Factor", GetType(Integer))
        End If
        ' The first argument must name a function import in the entity model exactly as written,
        ' and each ObjectParameter name must match that import's parameter names as spelled here.
        ' With no result type given, ExecuteFunction discards any rows the procedure returns and
        ' hands back the number of rows affected.
        Return ExecuteFunction("ActualizaPresupuestoCuenta", idCtaParameter, presupuestoEneroParameter, presupuestoFebreroParameter, presupuestoMarzoParameter, presupuestoAbrilParameter, presupuestoMayoParameter, presupuestoJunioParameter, presupuestoJulioParameter, presupuestoAgostoParameter, presupuestoSeptiembreParameter, presupuestoOctubreParameter, presupuestoNoviembreParameter, presupuestoDiciembreParameter, factorParameter)
    End Function
    ''' <summary>
    ''' Sends one journal entry's idAs, FechaAsiento and idEjercicio to the
    ''' ActualizaAsiento_NoUtilizar1 function import. All three are optional, and each missing one
    ''' is sent as a typed null, so the import always receives three parameters.
    ''' </summary>
    Public Function ActualizaAsiento_NoUtilizar1(idAs As Global.System.Nullable(Of Integer), fechaAsiento As Global.System.Nullable(Of Date), idEjercicio As Global.System.Nullable(Of Integer)) As Integer
        ' idAs is the first of the three values and the only identifier of the entry. With idAs as
        ' Nothing the import still runs and receives a null Integer as its key.
        Dim idAsParameter As ObjectParameter
        If idAs.HasValue Then
            idAsParameter = New ObjectParameter("idAs", idAs)
        Else
            idAsParameter = New ObjectParameter("idAs", GetType(Integer))
        End If
        Dim fechaAsientoParameter As ObjectParameter
        ' A Date carries a time of day as well as a calendar day. The whole value, time part
        ' included, goes to FechaAsiento without rounding or time-zone conversion.
        If fechaAsiento.HasValue Then
            fechaAsientoParameter = New ObjectParameter("FechaAsiento", fechaAsiento)
        Else
            ' GetType(Date) is System.DateTime, so a missing date arrives as a null DateTime
            ' parameter, not as an empty or minimum date.
            fechaAsientoParameter = New ObjectParameter("FechaAsiento", GetType(Date))
        End If
        Dim idEjercicioParameter As ObjectParameter
        ' idEjercicio is built independently of FechaAsiento. Nothing here checks that the date
        ' falls within that exercise, so any combination is sent as given, including one with only
        ' idEjercicio set.
        If idEjercicio.HasValue Then
            idEjercicioParameter = New ObjectParameter("idEjercicio", idEjercicio)
        Else
            idEjercicioParameter = New ObjectParameter("idEjercicio", GetType(Integer))
        End If
        ' The return value is the affected row count reported for the ActualizaAsiento_NoUtilizar1
        ' call. Any rows the procedure selects are discarded.
        Return ExecuteFunction("ActualizaAsiento_NoUtilizar1", idAsParameter, fechaAsientoParameter, idEjercicioParameter)
    End Function
    ''' <summary>
    ''' Sends one account's idCta, Fecha, ImporteDebe, ImporteHaber and Factor to the
    ''' ActualizaCuenta1 function import. The two amounts are independent optional values. Passing
    ''' ImporteDebe = 100 and ImporteHaber = Nothing sends 100 and a null Double, not 100 and 0.
    ''' </summary>
    Public Function ActualizaCuenta1(idCta As Global.System.Nullable(Of Integer), fecha As Global.System.Nullable(Of Date), importeDebe As Global.System.Nullable(Of Double), importeHaber As Global.System.Nullable(Of Double), factor As Global.System.Nullable(Of Integer)) As Integer
        ' The five values are built in the order idCta, Fecha, ImporteDebe, ImporteHaber, Factor,
        ' which is also their order in the ExecuteFunction call below.
        Dim idCtaParameter As ObjectParameter
        If idCta.HasValue Then
            idCtaParameter = New ObjectParameter("idCta", idCta)
        Else
            idCtaParameter = New ObjectParameter("idCta", GetType(Integer))
        End If
        ' Fecha keeps its time part. A value holding 15:30 on some day is sent with 15:30, not
        ' truncated to midnight.
        Dim fechaParameter As ObjectParameter
        If fecha.HasValue Then
            fechaParameter = New ObjectParameter("Fecha", fecha)
        Else
            ' A missing Fecha is sent as a null DateTime, typed to match the HasValue branch
            ' above.
            fechaParameter = New ObjectParameter("Fecha", GetType(Date))
        End If
        ' Debe and Haber are not combined or netted here. Passing 100 and 50 sends both 100 and
        ' 50, and no difference is computed in this method.
        Dim importeDebeParameter As ObjectParameter
        ' ImporteDebe and ImporteHaber are Doubles, so a present value is sent as the Double it
        ' holds. Zero counts as present and is sent as 0.
        If importeDebe.HasValue Then
            importeDebeParameter = New ObjectParameter("ImporteDebe", importeDebe)
        Else
            importeDebeParameter = New ObjectParameter("ImporteDebe", GetType(Double))
        End If
        Dim importeHaberParameter As ObjectParameter
        ' ImporteHaber is tested on its own HasValue, so a credit can be sent while the debit is
        ' Nothing. For example, Nothing and 75 gives a null Double and 75.
        If importeHaber.HasValue Then
            importeHaberParameter = New ObjectParameter("ImporteHaber", importeHaber)
        Else
            importeHaberParameter = New ObjectParameter("ImporteHaber", GetType(Double))
        End If
        ' Factor is an Integer sent unchanged. This method does not multiply the amounts by it.
        Dim factorParameter As ObjectParameter
        If factor.HasValue Then
            factorParameter = New ObjectParameter("Factor", factor)
        Else
            factorParameter = New ObjectParameter("Factor", GetType(Integer))
        End If
        ' ActualizaCuenta1, ActualizaCuenta2 and ActualizaCuenta3 build identical parameter lists.
        ' The function import name passed here is the only thing that decides which procedure
        ' runs.
        Return ExecuteFunction("ActualizaCuenta1", idCtaParameter, fechaParameter, importeDebeParameter, importeHaberParameter, factorParameter)
    End Function
    ''' <summary>
    ''' Takes the same fourteen values as ActualizaPresupuestoCuenta, including a parameter named
    ''' idCta, and builds them the same way. Only the function import name at the end differs.
    ''' </summary>
    Public Function ActualizaPresupuestoCI1(idCta As Global.System.Nullable(Of Integer), presupuestoEnero As Global.System.Nullable(Of Double), presupuestoFebrero As Global.System.Nullable(Of Double), presupuestoMarzo As Global.System.Nullable(Of Double), presupuestoAbril As Global.System.Nullable(Of Double), presupuestoMayo As Global.System.Nullable(Of Double), presupuestoJunio As Global.System.Nullable(Of Double), presupuestoJulio As Global.System.Nullable(Of Double), presupuestoAgosto As Global.System.Nullable(Of Double), presupuestoSeptiembre As Global.System.Nullable(Of Double), presupuestoOctubre As Global.System.Nullable(Of Double), presupuestoNoviembre As Global.System.Nullable(Of Double), presupuestoDiciembre As Global.System.Nullable(Of Double), factor As Global.System.Nullable(Of Integer)) As Integer
        ' The account key keeps the name idCta in this CI variant too, so one argument list fits
        ' ActualizaPresupuestoCuenta, ActualizaPresupuestoCuenta1, ActualizaPresupuestoCuenta2,
        ' ActualizaPresupuestoCI1 and ActualizaPresupuestoCI2 alike.
        Dim idCtaParameter As ObjectParameter
        If idCta.HasValue Then
            idCtaParameter = New ObjectParameter("idCta", idCta)
        Else
            idCtaParameter = New ObjectParameter("idCta", GetType(Integer))
        End If
        ' January is again built first and passed second. Its parameter string PresupuestoEnero is
        ' spelled the same way in all five budget methods.
        Dim presupuestoEneroParameter As ObjectParameter
        If presupuestoEnero.HasValue Then
            presupuestoEneroParameter = New ObjectParameter("PresupuestoEnero", presupuestoEnero)
        Else
            presupuestoEneroParameter = New ObjectParameter("PresupuestoEnero", GetType(Double))
        End If
        Dim presupuestoFebreroParameter As ObjectParameter
        If presupuestoFebrero.HasValue Then
            presupuestoFebreroParameter = New ObjectParameter("PresupuestoFebrero", presupuestoFebrero)
        Else
            presupuestoFebreroParameter = New ObjectParameter("PresupuestoFebrero", GetType(Double))
        End If
        Dim presupuestoMarzoParameter As ObjectParameter
        If presupuestoMarzo.HasValue Then
            presupuestoMarzoParameter = New ObjectParameter("PresupuestoMarzo", presupuestoMarzo)
        Else
            presupuestoMarzoParameter = New ObjectParameter("PresupuestoMarzo", GetType(Double))
        End If
        Dim presupuestoAbrilParameter As ObjectParameter
        If presupuestoAbril.HasValue Then
            presupuestoAbrilParameter = New ObjectParameter("PresupuestoAbril", presupuestoAbril)
        Else
            presupuestoAbrilParameter = New ObjectParameter("PresupuestoAbril", GetType(Double))
        End If
        ' There is no array form: each month is a separate argument, so a caller holding twelve
        ' values must pass them one by one in calendar order.
        Dim presupuestoMayoParameter As ObjectParameter
        If presupuestoMayo.HasValue Then
            presupuestoMayoParameter = New ObjectParameter("PresupuestoMayo", presupuestoMayo)
        Else
            presupuestoMayoParameter = New ObjectParameter("PresupuestoMayo", GetType(Double))
        End If
        Dim presupuestoJunioParameter As ObjectParameter
        If presupuestoJunio.HasValue Then
            presupuestoJunioParameter = New ObjectParameter("PresupuestoJunio", presupuestoJunio)
        Else
            presupuestoJunioParameter = New ObjectParameter("PresupuestoJunio", GetType(Double))
        End If
        ' Positional mistakes at the call site cannot be detected here. Swapping presupuestoJulio
        ' and presupuestoAgosto sends July's amount as PresupuestoAgosto, because both arguments
        ' are Nullable(Of Double).
        Dim presupuestoJulioParameter As ObjectParameter
        If presupuestoJulio.HasValue Then
            presupuestoJulioParameter = New ObjectParameter("PresupuestoJulio", presupuestoJulio)
        Else
            presupuestoJulioParameter = New ObjectParameter("PresupuestoJulio", GetType(Double))
        End If
        Dim presupuestoAgostoParameter As ObjectParameter
        If presupuestoAgosto.HasValue Then
            presupuestoAgostoParameter = New ObjectParameter("PresupuestoAgosto", presupuestoAgosto)
        Else
            presupuestoAgostoParameter = New ObjectParameter("PresupuestoAgosto", GetType(Double))
        End If
        Dim presupuestoSeptiembreParameter As ObjectParameter
        If presupuestoSeptiembre.HasValue Then
            presupuestoSeptiembreParameter = New ObjectParameter("PresupuestoSeptiembre", presupuestoSeptiembre)
        Else
            presupuestoSeptiembreParameter = New ObjectParameter("PresupuestoSeptiembre", GetType(Double))
        End If
        ' An Integer amount given by a caller widens to Double, so 1200 arrives as 1200.0 under
        ' PresupuestoOctubre.
        Dim presupuestoOctubreParameter As ObjectParameter
        If presupuestoOctubre.HasValue Then
            presupuestoOctubreParameter = New ObjectParameter("PresupuestoOctubre", presupuestoOctubre)
        Else
            presupuestoOctubreParameter = New ObjectParameter("PresupuestoOctubre", GetType(Double))
        End If
        Dim presupuestoNoviembreParameter As ObjectParameter
        If presupuestoNoviembre.HasValue Then
            presupuestoNoviembreParameter = New ObjectParameter("PresupuestoNoviembre", presupuestoNoviembre)
        Else
            presupuestoNoviembreParameter = New ObjectParameter("PresupuestoNoviembre", GetType(Double))
        End If
        Dim presupuestoDiciembreParameter As ObjectParameter
        If presupuestoDiciembre.HasValue Then
            presupuestoDiciembreParameter = New ObjectParameter("PresupuestoDiciembre", presupuestoDiciembre)
        Else
            presupuestoDiciembreParameter = New ObjectParameter("PresupuestoDiciembre", GetType(Double))
        End If
        ' Factor closes the list in CI1 as in the other budget methods, so all fourteen positions
        ' line up with ActualizaPresupuestoCuenta.
        Dim factorParameter As ObjectParameter
        If factor.HasValue Then
            factorParameter = New ObjectParameter("Factor", factor)
        Else
            factorParameter = New ObjectParameter("Factor", GetType(Integer))
        End If
        ' Calls the ActualizaPresupuestoCI1 import with the fourteen parameters built above. The
        ' result is the affected row count, with any returned rows discarded.
        Return ExecuteFunction("ActualizaPresupuestoCI1", idCtaParameter, presupuestoEneroParameter, presupuestoFebreroParameter, presupuestoMarzoParameter, presupuestoAbrilParameter, presupuestoMayoParameter, presupuestoJunioParameter, presupuestoJulioParameter, presupuestoAgostoParameter, presupuestoSeptiembreParameter, presupuestoOctubreParameter, presupuestoNoviembreParameter, presupuestoDiciembreParameter, factorParameter)
    End Function
    ''' <summary>
    ''' Same fourteen optional values and null handling as ActualizaPresupuestoCuenta, sent to the
    ''' ActualizaPresupuestoCuenta1 function import instead.
    ''' </summary>
    Public Function ActualizaPresupuestoCuenta1(idCta As Global.System.Nullable(Of Integer), presupuestoEnero As Global.System.Nullable(Of Double), presupuestoFebrero As Global.System.Nullable(Of Double), presupuestoMarzo As Global.System.Nullable(Of Double), presupuestoAbril As Global.System.Nullable(Of Double), presupuestoMayo As Global.System.Nullable(Of Double), presupuestoJunio As Global.System.Nullable(Of Double), presupuestoJulio As Global.System.Nullable(Of Double), presupuestoAgosto As Global.System.Nullable(Of Double), presupuestoSeptiembre As Global.System.Nullable(Of Double), presupuestoOctubre As Global.System.Nullable(Of Double), presupuestoNoviembre As Global.System.Nullable(Of Double), presupuestoDiciembre As Global.System.Nullable(Of Double), factor As Global.System.Nullable(Of Integer)) As Integer
        ' This body differs from ActualizaPresupuestoCuenta only in the import name at the end. A
        ' change to one month's handling must be copied into all five budget methods to keep them
        ' alike.
        Dim idCtaParameter As ObjectParameter
        If idCta.HasValue Then
            idCtaParameter = New ObjectParameter("idCta", idCta)
        Else
            idCtaParameter = New ObjectParameter("idCta", GetType(Integer))
        End If
        ' The parameter strings here belong to the ActualizaPresupuestoCuenta1 import alone.
        ' Renaming a parameter on that import means changing the strings in this method only.
        Dim presupuestoEneroParameter As ObjectParameter
        If presupuestoEnero.HasValue Then
            presupuestoEneroParameter = New ObjectParameter("PresupuestoEnero", presupuestoEnero)
        Else
            presupuestoEneroParameter = New ObjectParameter("PresupuestoEnero", GetType(Double))
        End If
        Dim presupuestoFebreroParameter As ObjectParameter
        If presupuestoFebrero.HasValue Then
            presupuestoFebreroParameter = New ObjectParameter("PresupuestoFebrero", presupuestoFebrero)
        Else
            presupuestoFebreroParameter = New ObjectParameter("PresupuestoFebrero", GetType(Double))
        End If
        Dim presupuestoMarzoParameter As ObjectParameter
        If presupuestoMarzo.HasValue Then
            presupuestoMarzoParameter = New ObjectParameter("PresupuestoMarzo", presupuestoMarzo)
        Else
            presupuestoMarzoParameter = New ObjectParameter("PresupuestoMarzo", GetType(Double))
        End If
        Dim presupuestoAbrilParameter As ObjectParameter
        If presupuestoAbril.HasValue Then
            presupuestoAbrilParameter = New ObjectParameter("PresupuestoAbril", presupuestoAbril)
        Else
            presupuestoAbrilParameter = New ObjectParameter("PresupuestoAbril", GetType(Double))
        End If
        Dim presupuestoMayoParameter As ObjectParameter
        If presupuestoMayo.HasValue Then
            presupuestoMayoParameter = New ObjectParameter("PresupuestoMayo", presupuestoMayo)
        Else
            presupuestoMayoParameter = New ObjectParameter("PresupuestoMayo", GetType(Double))
        End If
        ' A value such as 1234.567 is passed as the full Double. No rounding to cents is done in
        ' this method.
        Dim presupuestoJunioParameter As ObjectParameter
        If presupuestoJunio.HasValue Then
            presupuestoJunioParameter = New ObjectParameter("PresupuestoJunio", presupuestoJunio)
        Else
            presupuestoJunioParameter = New ObjectParameter("PresupuestoJunio", GetType(Double))
        End If
        Dim presupuestoJulioParameter As ObjectParameter
        If presupuestoJulio.HasValue Then
            presupuestoJulioParameter = New ObjectParameter("PresupuestoJulio", presupuestoJulio)
        Else
            presupuestoJulioParameter = New ObjectParameter("PresupuestoJulio", GetType(Double))
        End If
        Dim presupuestoAgostoParameter As ObjectParameter
        If presupuestoAgosto.HasValue Then
            presupuestoAgostoParameter = New ObjectParameter("PresupuestoAgosto", presupuestoAgosto)
        Else
            presupuestoAgostoParameter = New ObjectParameter("PresupuestoAgosto", GetType(Double))
        End If
        Dim presupuestoSeptiembreParameter As ObjectParameter
        If presupuestoSeptiembre.HasValue Then
            presupuestoSeptiembreParameter = New ObjectParameter("PresupuestoSeptiembre", presupuestoSeptiembre)
        Else
            presupuestoSeptiembreParameter = New ObjectParameter("PresupuestoSeptiembre", GetType(Double))
        End If
        Dim presupuestoOctubreParameter As ObjectParameter
        If presupuestoOctubre.HasValue Then
            presupuestoOctubreParameter = New ObjectParameter("PresupuestoOctubre", presupuestoOctubre)
        Else
            presupuestoOctubreParameter = New ObjectParameter("PresupuestoOctubre", GetType(Double))
        End If
        Dim presupuestoNoviembreParameter As ObjectParameter
        If presupuestoNoviembre.HasValue Then
            presupuestoNoviembreParameter = New ObjectParameter("PresupuestoNoviembre", presupuestoNoviembre)
        Else
            presupuestoNoviembreParameter = New ObjectParameter("PresupuestoNoviembre", GetType(Double))
        End If
        Dim presupuestoDiciembreParameter As ObjectParameter
        If presupuestoDiciembre.HasValue Then
            presupuestoDiciembreParameter = New ObjectParameter("PresupuestoDiciembre", presupuestoDiciembre)
        Else
            presupuestoDiciembreParameter = New ObjectParameter("PresupuestoDiciembre", GetType(Double))
        End If
        ' Factor stays Nullable(Of Integer) here as well. Nothing is sent as a null Integer and 0
        ' is sent as 0, so the two are not interchangeable.
        Dim factorParameter As ObjectParameter
        If factor.HasValue Then
            factorParameter = New ObjectParameter("Factor", factor)
        Else
            factorParameter = New ObjectParameter("Factor", GetType(Integer))
        End If
        ' The import name must match the model exactly. A name that differs only by its numeric
        ' suffix would reach a different procedure with the same parameter list.
        Return ExecuteFunction("ActualizaPresupuestoCuenta1", idCtaParameter, presupuestoEneroParameter, presupuestoFebreroParameter, presupuestoMarzoParameter, presupuestoAbrilParameter, presupuestoMayoParameter, presupuestoJunioParameter, presupuestoJulioParameter, presupuestoAgostoParameter, presupuestoSeptiembreParameter, presupuestoOctubreParameter, presupuestoNoviembreParameter, presupuestoDiciembreParameter, factorParameter)
    End Function
    ''' <summary>
    ''' Same five optional values and null handling as ActualizaCuenta1, sent to the
    ''' ActualizaCuenta2 function import instead.
    ''' </summary>
    Public Function ActualizaCuenta2(idCta As Global.System.Nullable(Of Integer), fecha As Global.System.Nullable(Of Date), importeDebe As Global.System.Nullable(Of Double), importeHaber As Global.System.Nullable(Of Double), factor As Global.System.Nullable(Of Integer)) As Integer
        ' The signature matches ActualizaCuenta1 and ActualizaCuenta3, so a call site can switch
        ' among the three by changing only the method name, and with it the procedure that runs.
        Dim idCtaParameter As ObjectParameter
        If idCta.HasValue Then
            idCtaParameter = New ObjectParameter("idCta", idCta)
        Else
            idCtaParameter = New ObjectParameter("idCta", GetType(Integer))
        End If
        ' A Fecha of Nothing and a Fecha holding Date.MinValue differ. The first is sent as a null
        ' DateTime and the second as that actual value, because MinValue has HasValue True.
        Dim fechaParameter As ObjectParameter
        If fecha.HasValue Then
            fechaParameter = New ObjectParameter("Fecha", fecha)
        Else
            fechaParameter = New ObjectParameter("Fecha", GetType(Date))
        End If
        Dim importeDebeParameter As ObjectParameter
        If importeDebe.HasValue Then
            importeDebeParameter = New ObjectParameter("ImporteDebe", importeDebe)
        Else
            importeDebeParameter = New ObjectParameter("ImporteDebe", GetType(Double))
        End If
        ' With importeDebe = 20 and importeHaber = 20, both amounts are sent. Nothing here rejects
        ' entries whose debit and credit are equal or both zero.
        Dim importeHaberParameter As ObjectParameter
        If importeHaber.HasValue Then
            importeHaberParameter = New ObjectParameter("ImporteHaber", importeHaber)
        Else
            importeHaberParameter = New ObjectParameter("ImporteHaber", GetType(Double))
        End If
        ' Factor is the fifth and last value for ActualizaCuenta2, passed after ImporteHaber.
        Dim factorParameter As ObjectParameter
        If factor.HasValue Then
            factorParameter = New ObjectParameter("Factor", factor)
        Else
            factorParameter = New ObjectParameter("Factor", GetType(Integer))
        End If
        ' Returns the affected row count from ActualizaCuenta2. Any result rows are discarded.
        Return ExecuteFunction("ActualizaCuenta2", idCtaParameter, fechaParameter, importeDebeParameter, importeHaberParameter, factorParameter)
    End Function
    ''' <summary>
    ''' Same fourteen optional values and null handling as ActualizaPresupuestoCI1, sent to the
    ''' ActualizaPresupuestoCI2 function import instead.
    ''' </summary>
    Public Function ActualizaPresupuestoCI2(idCta As Global.System.Nullable(Of Integer), presupuestoEnero As Global.System.Nullable(Of Double), presupuestoFebrero As Global.System.Nullable(Of Double), presupuestoMarzo As Global.System.Nullable(Of Double), presupuestoAbril As Global.System.Nullable(Of Double), presupuestoMayo As Global.System.Nullable(Of Double), presupuestoJunio As Global.System.Nullable(Of Double), presupuestoJulio As Global.System.Nullable(Of Double), presupuestoAgosto As Global.System.Nullable(Of Double), presupuestoSeptiembre As Global.System.Nullable(Of Double), presupuestoOctubre As Global.System.Nullable(Of Double), presupuestoNoviembre As Global.System.Nullable(Of Double), presupuestoDiciembre As Global.System.Nullable(Of Double), factor As Global.System.Nullable(Of Integer)) As Integer
        ' Each call builds its own fourteen parameters and caches none from an earlier CI1 or CI2
        ' call, so values from one call never carry into the next.
        Dim idCtaParameter As ObjectParameter
        If idCta.HasValue Then
            idCtaParameter = New ObjectParameter("idCta", idCta)
        Else
            idCtaParameter = New ObjectParameter("idCta", GetType(Integer))
        End If
        Dim presupuestoEneroParameter As ObjectParameter
        If presupuestoEnero.HasValue Then
            presupuestoEneroParameter = New ObjectParameter("PresupuestoEnero", presupuestoEnero)
        Else
            presupuestoEneroParameter = New ObjectParameter("PresupuestoEnero", GetType(Double))
        End If
        Dim presupuestoFebreroParameter As ObjectParameter
        If presupuestoFebrero.HasValue Then
            presupuestoFebreroParameter = New ObjectParameter("PresupuestoFebrero", presupuestoFebrero)
        Else
            presupuestoFebreroParameter = New ObjectParameter("PresupuestoFebrero", GetType(Double))
        End If
        Dim presupuestoMarzoParameter As ObjectParameter
        If presupuestoMarzo.HasValue Then
            presupuestoMarzoParameter = New ObjectParameter("PresupuestoMarzo", presupuestoMarzo)
        Else
            presupuestoMarzoParameter = New ObjectParameter("PresupuestoMarzo", GetType(Double))
        End If
        Dim presupuestoAbrilParameter As ObjectParameter
        If presupuestoAbril.HasValue Then
            presupuestoAbrilParameter = New ObjectParameter("PresupuestoAbril", presupuestoAbril)
        Else
            presupuestoAbrilParameter = New ObjectParameter("PresupuestoAbril", GetType(Double))
        End If
        Dim presupuestoMayoParameter As ObjectParameter
        If presupuestoMayo.HasValue Then
            presupuestoMayoParameter = New ObjectParameter("PresupuestoMayo", presupuestoMayo)
        Else
            presupuestoMayoParameter = New ObjectParameter("PresupuestoMayo", GetType(Double))
        End If
        ' Large amounts pass through unchanged as Doubles. Whether the target column can store
        ' them is decided by the database when the procedure runs, not here.
        Dim presupuestoJunioParameter As ObjectParameter
        If presupuestoJunio.HasValue Then
            presupuestoJunioParameter = New ObjectParameter("PresupuestoJunio", presupuestoJunio)
        Else
            presupuestoJunioParameter = New ObjectParameter("PresupuestoJunio", GetType(Double))
        End If
        Dim presupuestoJulioParameter As ObjectParameter
        If presupuestoJulio.HasValue Then
            presupuestoJulioParameter = New ObjectParameter("PresupuestoJulio", presupuestoJulio)
        Else
            presupuestoJulioParameter = New ObjectParameter("PresupuestoJulio", GetType(Double))
        End If
        Dim presupuestoAgostoParameter As ObjectParameter
        If presupuestoAgosto.HasValue Then
            presupuestoAgostoParameter = New ObjectParameter("PresupuestoAgosto", presupuestoAgosto)
        Else
            presupuestoAgostoParameter = New ObjectParameter("PresupuestoAgosto", GetType(Double))
        End If
        Dim presupuestoSeptiembreParameter As ObjectParameter
        If presupuestoSeptiembre.HasValue Then
            presupuestoSeptiembreParameter = New ObjectParameter("PresupuestoSeptiembre", presupuestoSeptiembre)
        Else
            presupuestoSeptiembreParameter = New ObjectParameter("PresupuestoSeptiembre", GetType(Double))
        End If
        Dim presupuestoOctubreParameter As ObjectParameter
        If presupuestoOctubre.HasValue Then
            presupuestoOctubreParameter = New ObjectParameter("PresupuestoOctubre", presupuestoOctubre)
        Else
            presupuestoOctubreParameter = New ObjectParameter("PresupuestoOctubre", GetType(Double))
        End If
        Dim presupuestoNoviembreParameter As ObjectParameter
        If presupuestoNoviembre.HasValue Then
            presupuestoNoviembreParameter = New ObjectParameter("PresupuestoNoviembre", presupuestoNoviembre)
        Else
            presupuestoNoviembreParameter = New ObjectParameter("PresupuestoNoviembre", GetType(Double))
        End If
        Dim presupuestoDiciembreParameter As ObjectParameter
        If presupuestoDiciembre.HasValue Then
            presupuestoDiciembreParameter = New ObjectParameter("PresupuestoDiciembre", presupuestoDiciembre)
        Else
            presupuestoDiciembreParameter = New ObjectParameter("PresupuestoDiciembre", GetType(Double))
        End If
        Dim factorParameter As ObjectParameter
        If factor.HasValue Then
            factorParameter = New ObjectParameter("Factor", factor)
        Else
            factorParameter = New ObjectParameter("Factor", GetType(Integer))
        End If
        ' Returns the affected row count from ActualizaPresupuestoCI2. Any result rows are
        ' discarded.
        Return ExecuteFunction("ActualizaPresupuestoCI2", idCtaParameter, presupuestoEneroParameter, presupuestoFebreroParameter, presupuestoMarzoParameter, presupuestoAbrilParameter, presupuestoMayoParameter, presupuestoJunioParameter, presupuestoJulioParameter, presupuestoAgostoParameter, presupuestoSeptiembreParameter, presupuestoOctubreParameter, presupuestoNoviembreParameter, presupuestoDiciembreParameter, factorParameter)
    End Function
    ''' <summary>
    ''' Same fourteen optional values and null handling as ActualizaPresupuestoCuenta, sent to the
    ''' ActualizaPresupuestoCuenta2 function import instead.
    ''' </summary>
    Public Function ActualizaPresupuestoCuenta2(idCta As Global.System.Nullable(Of Integer), presupuestoEnero As Global.System.Nullable(Of Double), presupuestoFebrero As Global.System.Nullable(Of Double), presupuestoMarzo As Global.System.Nullable(Of Double), presupuestoAbril As Global.System.Nullable(Of Double), presupuestoMayo As Global.System.Nullable(Of Double), presupuestoJunio As Global.System.Nullable(Of Double), presupuestoJulio As Global.System.Nullable(Of Double), presupuestoAgosto As Global.System.Nullable(Of Double), presupuestoSeptiembre As Global.System.Nullable(Of Double), presupuestoOctubre As Global.System.Nullable(Of Double), presupuestoNoviembre As Global.System.Nullable(Of Double), presupuestoDiciembre As Global.System.Nullable(Of Double), factor As Global.System.Nullable(Of Integer)) As Integer
        ' The construction matches ActualizaPresupuestoCuenta. A caller passing idCta = 7 and only
        ' presupuestoEnero = 100 sends 7, then 100, then eleven null Doubles, then a null Integer
        ' Factor.
        Dim idCtaParameter As ObjectParameter
        If idCta.HasValue Then
            idCtaParameter = New ObjectParameter("idCta", idCta)
        Else
            idCtaParameter = New ObjectParameter("idCta", GetType(Integer))
        End If
        Dim presupuestoEneroParameter As ObjectParameter
        If presupuestoEnero.HasValue Then
            presupuestoEneroParameter = New ObjectParameter("PresupuestoEnero", presupuestoEnero)
        Else
            presupuestoEneroParameter = New ObjectParameter("PresupuestoEnero", GetType(Double))
        End If
        Dim presupuestoFebreroParameter As ObjectParameter
        If presupuestoFebrero.HasValue Then
            presupuestoFebreroParameter = New ObjectParameter("PresupuestoFebrero", presupuestoFebrero)
        Else
            presupuestoFebreroParameter = New ObjectParameter("PresupuestoFebrero", GetType(Double))
        End If
        Dim presupuestoMarzoParameter As ObjectParameter
        If presupuestoMarzo.HasValue Then
            presupuestoMarzoParameter = New ObjectParameter("PresupuestoMarzo", presupuestoMarzo)
        Else
            presupuestoMarzoParameter = New ObjectParameter("PresupuestoMarzo", GetType(Double))
        End If
        Dim presupuestoAbrilParameter As ObjectParameter
        If presupuestoAbril.HasValue Then
            presupuestoAbrilParameter = New ObjectParameter("PresupuestoAbril", presupuestoAbril)
        Else
            presupuestoAbrilParameter = New ObjectParameter("PresupuestoAbril", GetType(Double))
        End If
        Dim presupuestoMayoParameter As ObjectParameter
        If presupuestoMayo.HasValue Then
            presupuestoMayoParameter = New ObjectParameter("PresupuestoMayo", presupuestoMayo)
        Else
            presupuestoMayoParameter = New ObjectParameter("PresupuestoMayo", GetType(Double))
        End If
        Dim presupuestoJunioParameter As ObjectParameter
        If presupuestoJunio.HasValue Then
            presupuestoJunioParameter = New ObjectParameter("PresupuestoJunio", presupuestoJunio)
        Else
            presupuestoJunioParameter = New ObjectParameter("PresupuestoJunio", GetType(Double))
        End If
        Dim presupuestoJulioParameter As ObjectParameter
        If presupuestoJulio.HasValue Then
            presupuestoJulioParameter = New ObjectParameter("PresupuestoJulio", presupuestoJulio)
        Else
            presupuestoJulioParameter = New ObjectParameter("PresupuestoJulio", GetType(Double))
        End If
        Dim presupuestoAgostoParameter As ObjectParameter
        If presupuestoAgosto.HasValue Then
            presupuestoAgostoParameter = New ObjectParameter("PresupuestoAgosto", presupuestoAgosto)
        Else
            presupuestoAgostoParameter = New ObjectParameter("PresupuestoAgosto", GetType(Double))
        End If
        Dim presupuestoSeptiembreParameter As ObjectParameter
        If presupuestoSeptiembre.HasValue Then
            presupuestoSeptiembreParameter = New ObjectParameter("PresupuestoSeptiembre", presupuestoSeptiembre)
        Else
            presupuestoSeptiembreParameter = New ObjectParameter("PresupuestoSeptiembre", GetType(Double))
        End If
        Dim presupuestoOctubreParameter As ObjectParameter
        If presupuestoOctubre.HasValue Then
            presupuestoOctubreParameter = New ObjectParameter("PresupuestoOctubre", presupuestoOctubre)
        Else
            presupuestoOctubreParameter = New ObjectParameter("PresupuestoOctubre", GetType(Double))
        End If
        Dim presupuestoNoviembreParameter As ObjectParameter
        If presupuestoNoviembre.HasValue Then
            presupuestoNoviembreParameter = New ObjectParameter("PresupuestoNoviembre", presupuestoNoviembre)
        Else
            presupuestoNoviembreParameter = New ObjectParameter("PresupuestoNoviembre", GetType(Double))
        End If
        Dim presupuestoDiciembreParameter As ObjectParameter
        If presupuestoDiciembre.HasValue Then
            presupuestoDiciembreParameter = New ObjectParameter("PresupuestoDiciembre", presupuestoDiciembre)
        Else
            presupuestoDiciembreParameter = New ObjectParameter("PresupuestoDiciembre", GetType(Double))
        End If
        ' Factor goes last here too, so ActualizaPresupuestoCuenta2 receives its parameters in the
        ' same order as ActualizaPresupuestoCuenta and ActualizaPresupuestoCuenta1.
        Dim factorParameter As ObjectParameter
        If factor.HasValue Then
            factorParameter = New ObjectParameter("Factor", factor)
        Else
            factorParameter = New ObjectParameter("Factor", GetType(Integer))
        End If
        ' Returns the affected row count from ActualizaPresupuestoCuenta2. Any result rows are
        ' discarded.
        Return ExecuteFunction("ActualizaPresupuestoCuenta2", idCtaParameter, presupuestoEneroParameter, presupuestoFebreroParameter, presupuestoMarzoParameter, presupuestoAbrilParameter, presupuestoMayoParameter, presupuestoJunioParameter, presupuestoJulioParameter, presupuestoAgostoParameter, presupuestoSeptiembreParameter, presupuestoOctubreParameter, presupuestoNoviembreParameter, presupuestoDiciembreParameter, factorParameter)
    End Function
    ''' <summary>
    ''' Same five optional values and null handling as ActualizaCuenta1, sent to the
    ''' ActualizaCuenta3 function import instead.
    ''' </summary>
    Public Function ActualizaCuenta3(idCta As Global.System.Nullable(Of Integer), fecha As Global.System.Nullable(Of Date), importeDebe As Global.System.Nullable(Of Double), importeHaber As Global.System.Nullable(Of Double), factor As Global.System.Nullable(Of Integer)) As Integer
        ' A call such as ActualizaCuenta3(5, Nothing, 100, Nothing, 1) sends 5, a null DateTime,
        ' 100, a null Double and 1, in that order.
        Dim idCtaParameter As ObjectParameter
        If idCta.HasValue Then
            idCtaParameter = New ObjectParameter("idCta", idCta)
        Else
            idCtaParameter = New ObjectParameter("idCta", GetType(Integer))
        End If
        Dim fechaParameter As ObjectParameter
        If fecha.HasValue Then
            fechaParameter = New ObjectParameter("Fecha", fecha)
        Else
            fechaParameter = New ObjectParameter("Fecha", GetType(Date))
        End If
        ' Amounts travel as Doubles, so binary rounding can show in values like 0.1. No conversion
        ' to a decimal type happens in this method.
        Dim importeDebeParameter As ObjectParameter
        If importeDebe.HasValue Then
            importeDebeParameter = New ObjectParameter("ImporteDebe", importeDebe)
        Else
            importeDebeParameter = New ObjectParameter("ImporteDebe", GetType(Double))
        End If
        Dim importeHaberParameter As ObjectParameter
        If importeHaber.HasValue Then
            importeHaberParameter = New ObjectParameter("ImporteHaber", importeHaber)
        Else
            importeHaberParameter = New ObjectParameter("ImporteHaber", GetType(Double))
        End If
        ' Factor for ActualizaCuenta3 is built last, as in the other account methods, and is
        ' passed fifth.
        Dim factorParameter As ObjectParameter
        If factor.HasValue Then
            factorParameter = New ObjectParameter("Factor", factor)
        Else
            factorParameter = New ObjectParameter("Factor", GetType(Integer))
        End If
        ' Returns the affected row count from ActualizaCuenta3. Any result rows are discarded.
        Return ExecuteFunction("ActualizaCuenta3", idCtaParameter, fechaParameter, importeDebeParameter, importeHaberParameter, factorParameter)
    End Function
End Class
