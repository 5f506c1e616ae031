' Wraps stored functions declared in the Entity Framework model so callers can invoke them as
' ordinary typed methods on the object context. Each method follows the same path: it turns every
' nullable argument into an ObjectParameter, giving it a value when one is present or only a
' declared type when it is Nothing, and then hands the full set to ExecuteFunction under one fixed
' function name. No fields or other shared state are touched; calls run one at a time against the
' context's connection and do not depend on one another. Several methods share a parameter shape
' and differ only in the function name they pass.
Option Strict Off
Imports System.Data.SqlClient
Imports System.Web
Imports Newtonsoft.Json
Imports System.Data.Entity.Core.Objects


Partial Public Class gestionseltefenEntities
    Inherits ObjectContext
    Implements tsWPF.ItsObjectContext

    ''' <summary>
    ''' Sends an account id, twelve monthly budget amounts and a factor to the function named
    ''' ActualizaPresupuestoCuenta5. The order and names of the parameters must match that
    ''' function's declaration in the model, or the call fails before reaching the database. The
    ''' Integer returned is whatever ExecuteFunction reports, which for this non-generic overload is
    ''' the affected row count rather than a value computed by the function.
    ''' </summary>
    Public Function ActualizaPresupuestoCuenta5(idCta As Nullable(Of Integer), presupuestoEnero As Nullable(Of Double), presupuestoFebrero As Nullable(Of Double), presupuestoMarzo As Nullable(Of Double), presupuestoAbril As Nullable(Of Double), presupuestoMayo As Nullable(Of Double), presupuestoJunio As Nullable(Of Double), presupuestoJulio As Nullable(Of Double), presupuestoAgosto As Nullable(Of Double), presupuestoSeptiembre As Nullable(Of Double), presupuestoOctubre As Nullable(Of Double), presupuestoNoviembre As Nullable(Of Double), presupuestoDiciembre As Nullable(Of Double), factor As Nullable(Of Integer)) As Integer
        ' A boxed Nullable with a value becomes its underlying Integer. When the caller passes
        ' Nothing, the parameter is built from GetType(Integer) alone, so it still carries a type
        ' the provider can map but its value is empty and reaches the database as NULL. Building
        ' it with a Nothing value instead would leave the type unknown.
        Dim idCtaParameter As ObjectParameter = If(idCta.HasValue, New ObjectParameter("idCta", idCta), New ObjectParameter("idCta", GetType(Integer)))
        ' Each month follows the same null rule independently, so a caller may fill some months
        ' and leave others as NULL. For example, passing 1000.0 for January and Nothing for
        ' February sends PresupuestoEnero = 1000.0 and PresupuestoFebrero = NULL, typed as Double.
        ' This code does not give the missing month a default of zero.
        Dim presupuestoEneroParameter As ObjectParameter = If(presupuestoEnero.HasValue, New ObjectParameter("PresupuestoEnero", presupuestoEnero), New ObjectParameter("PresupuestoEnero", GetType(Double)))
        Dim presupuestoFebreroParameter As ObjectParameter = If(presupuestoFebrero.HasValue, New ObjectParameter("PresupuestoFebrero", presupuestoFebrero), New ObjectParameter("PresupuestoFebrero", GetType(Double)))
        Dim presupuestoMarzoParameter As ObjectParameter = If(presupuestoMarzo.HasValue, New ObjectParameter("PresupuestoMarzo", presupuestoMarzo), New ObjectParameter("PresupuestoMarzo", GetType(Double)))
        Dim presupuestoAbrilParameter As ObjectParameter = If(presupuestoAbril.HasValue, New ObjectParameter("PresupuestoAbril", presupuestoAbril), New ObjectParameter("PresupuestoAbril", GetType(Double)))
        Dim presupuestoMayoParameter As ObjectParameter = If(presupuestoMayo.HasValue, New ObjectParameter("PresupuestoMayo", presupuestoMayo), New ObjectParameter("PresupuestoMayo", GetType(Double)))
        Dim presupuestoJunioParameter As ObjectParameter = If(presupuestoJunio.HasValue, New ObjectParameter("PresupuestoJunio", presupuestoJunio), New ObjectParameter("PresupuestoJunio", GetType(Double)))
        Dim presupuestoJulioParameter As ObjectParameter = If(presupuestoJulio.HasValue, New ObjectParameter("PresupuestoJulio", presupuestoJulio), New ObjectParameter("PresupuestoJulio", GetType(Double)))
        Dim presupuestoAgostoParameter As ObjectParameter = If(presupuestoAgosto.HasValue, New ObjectParameter("PresupuestoAgosto", presupuestoAgosto), New ObjectParameter("PresupuestoAgosto", GetType(Double)))
        Dim presupuestoSeptiembreParameter As ObjectParameter = If(presupuestoSeptiembre.HasValue, New ObjectParameter("PresupuestoSeptiembre", presupuestoSeptiembre), New ObjectParameter("PresupuestoSeptiembre", GetType(Double)))
        Dim presupuestoOctubreParameter As ObjectParameter = If(presupuestoOctubre.HasValue, New ObjectParameter("PresupuestoOctubre", presupuestoOctubre), New ObjectParameter("PresupuestoOctubre", GetType(Double)))
        Dim presupuestoNoviembreParameter As ObjectParameter = If(presupuestoNoviembre.HasValue, New ObjectParameter("PresupuestoNoviembre", presupuestoNoviembre), New ObjectParameter("PresupuestoNoviembre", GetType(Double)))
        Dim presupuestoDiciembreParameter As ObjectParameter = If(presupuestoDiciembre.HasValue, New ObjectParameter("PresupuestoDiciembre", presupuestoDiciembre), New ObjectParameter("PresupuestoDiciembre", GetType(Double)))
        ' Factor is typed Integer, not Double, so it is declared with GetType(Integer) when
        ' missing. The function, not this method, decides how it combines the factor with the
        ' monthly amounts.
        Dim factorParameter As ObjectParameter = If(factor.HasValue, New ObjectParameter("Factor", factor), New ObjectParameter("Factor", GetType(Integer)))
        ' The string "ActualizaPresupuestoCuenta5" must equal the function import name in the
        ' model. ExecuteFunction runs the call immediately when this line executes and does not
        ' wait for SaveChanges, so entity changes still pending in the context are not part of the
        ' same unit unless the caller wraps both in one transaction.
        Return ExecuteFunction("ActualizaPresupuestoCuenta5", idCtaParameter, presupuestoEneroParameter, presupuestoFebreroParameter, presupuestoMarzoParameter, presupuestoAbrilParameter, presupuestoMayoParameter, presupuestoJunioParameter, presupuestoJulioParameter, presupuestoAgostoParameter, presupuestoSeptiembreParameter, presupuestoOctubreParameter, presupuestoNoviembreParameter, presupuestoDiciembreParameter, factorParameter)
    End Function

    ''' <summary>
    ''' Sends one dated pair of debit and credit amounts for an account to the function named
    ''' ActualizaCuenta6, together with an integer factor. ActualizaCuenta7 further down has the
    ''' same five parameters and differs only in the function name it calls.
    ''' </summary>
    Public Function ActualizaCuenta6(idCta As Nullable(Of Integer), fecha As Nullable(Of Date), importeDebe As Nullable(Of Double), importeHaber As Nullable(Of Double), factor As Nullable(Of Integer)) As Integer
        Dim idCtaParameter As ObjectParameter = If(idCta.HasValue, New ObjectParameter("idCta", idCta), New ObjectParameter("idCta", GetType(Integer)))

        ' A missing date is declared with GetType(Date), so the parameter is a typed NULL instead
        ' of DateTime.MinValue. That matters because MinValue falls outside the range of SQL
        ' Server's datetime type and would be rejected there.
        Dim fechaParameter As ObjectParameter = If(fecha.HasValue, New ObjectParameter("Fecha", fecha), New ObjectParameter("Fecha", GetType(Date)))

        ' The debit and credit amounts are converted independently, so a call can carry only one
        ' side. For example, ActualizaCuenta6(12, someDate, 150.0, Nothing, 1) sends ImporteDebe =
        ' 150.0 and ImporteHaber = NULL.
        Dim importeDebeParameter As ObjectParameter = If(importeDebe.HasValue, New ObjectParameter("ImporteDebe", importeDebe), New ObjectParameter("ImporteDebe", GetType(Double)))

        Dim importeHaberParameter As ObjectParameter = If(importeHaber.HasValue, New ObjectParameter("ImporteHaber", importeHaber), New ObjectParameter("ImporteHaber", GetType(Double)))

        ' Factor uses the same typed-NULL fallback as the other parameters. Any check on its sign
        ' or range would have to happen in the database function, because this method passes it
        ' through unchanged.
        Dim factorParameter As ObjectParameter = If(factor.HasValue, New ObjectParameter("Factor", factor), New ObjectParameter("Factor", GetType(Integer)))

        ' Parameters are passed in declaration order, and the names built above are the ones
        ' ExecuteFunction binds to the function import. Renaming any string here without changing
        ' the model breaks the call at run time, not at compile time.
        Return ExecuteFunction("ActualizaCuenta6", idCtaParameter, fechaParameter, importeDebeParameter, importeHaberParameter, factorParameter)
    End Function

    ''' <summary>
    ''' Has the same fourteen-parameter shape as the ActualizaPresupuestoCuenta methods but targets
    ''' the function named ActualizaPresupuestoCI6. Only the called function decides how the two
    ''' families differ, because the conversion of the arguments is identical.
    ''' </summary>
    Public Function ActualizaPresupuestoCI6(idCta As Nullable(Of Integer), presupuestoEnero As Nullable(Of Double), presupuestoFebrero As Nullable(Of Double), presupuestoMarzo As Nullable(Of Double), presupuestoAbril As Nullable(Of Double), presupuestoMayo As Nullable(Of Double), presupuestoJunio As Nullable(Of Double), presupuestoJulio As Nullable(Of Double), presupuestoAgosto As Nullable(Of Double), presupuestoSeptiembre As Nullable(Of Double), presupuestoOctubre As Nullable(Of Double), presupuestoNoviembre As Nullable(Of Double), presupuestoDiciembre As Nullable(Of Double), factor As Nullable(Of Integer)) As Integer
        ' Passing Nothing for idCta sends a typed NULL id. This method still makes the call;
        ' whether a NULL id matches rows or is rejected depends on the function it invokes.
        Dim idCtaParameter As ObjectParameter = If(idCta.HasValue, New ObjectParameter("idCta", idCta), New ObjectParameter("idCta", GetType(Integer)))

        ' From here through December, every monthly amount is converted the same way: a value if
        ' present, otherwise a Double-typed NULL. The months are never summed or checked against
        ' one another here.
        Dim presupuestoEneroParameter As ObjectParameter = If(presupuestoEnero.HasValue, New ObjectParameter("PresupuestoEnero", presupuestoEnero), New ObjectParameter("PresupuestoEnero", GetType(Double)))

        Dim presupuestoFebreroParameter As ObjectParameter = If(presupuestoFebrero.HasValue, New ObjectParameter("PresupuestoFebrero", presupuestoFebrero), New ObjectParameter("PresupuestoFebrero", GetType(Double)))

        Dim presupuestoMarzoParameter As ObjectParameter = If(presupuestoMarzo.HasValue, New ObjectParameter("PresupuestoMarzo", presupuestoMarzo), New ObjectParameter("PresupuestoMarzo", GetType(Double)))

        Dim presupuestoAbrilParameter As ObjectParameter = If(presupuestoAbril.HasValue, New ObjectParameter("PresupuestoAbril", presupuestoAbril), New ObjectParameter("PresupuestoAbril", GetType(Double)))

        Dim presupuestoMayoParameter As ObjectParameter = If(presupuestoMayo.HasValue, New ObjectParameter("PresupuestoMayo", presupuestoMayo), New ObjectParameter("PresupuestoMayo", GetType(Double)))

        Dim presupuestoJunioParameter As ObjectParameter = If(presupuestoJunio.HasValue, New ObjectParameter("PresupuestoJunio", presupuestoJunio), New ObjectParameter("PresupuestoJunio", GetType(Double)))

        Dim presupuestoJulioParameter As ObjectParameter = If(presupuestoJulio.HasValue, New ObjectParameter("PresupuestoJulio", presupuestoJulio), New ObjectParameter("PresupuestoJulio", GetType(Double)))

        Dim presupuestoAgostoParameter As ObjectParameter = If(presupuestoAgosto.HasValue, New ObjectParameter("PresupuestoAgosto", presupuestoAgosto), New ObjectParameter("PresupuestoAgosto", GetType(Double)))

        Dim presupuestoSeptiembreParameter As ObjectParameter = If(presupuestoSeptiembre.HasValue, New ObjectParameter("PresupuestoSeptiembre", presupuestoSeptiembre), New ObjectParameter("PresupuestoSeptiembre", GetType(Double)))

        Dim presupuestoOctubreParameter As ObjectParameter = If(presupuestoOctubre.HasValue, New ObjectParameter("PresupuestoOctubre", presupuestoOctubre), New ObjectParameter("PresupuestoOctubre", GetType(Double)))

        Dim presupuestoNoviembreParameter As ObjectParameter = If(presupuestoNoviembre.HasValue, New ObjectParameter("PresupuestoNoviembre", presupuestoNoviembre), New ObjectParameter("PresupuestoNoviembre", GetType(Double)))

        Dim presupuestoDiciembreParameter As ObjectParameter = If(presupuestoDiciembre.HasValue, New ObjectParameter("PresupuestoDiciembre", presupuestoDiciembre), New ObjectParameter("PresupuestoDiciembre", GetType(Double)))

        ' The factor parameter comes last in every budget method of this class, and
        ' ExecuteFunction receives it in that position.
        Dim factorParameter As ObjectParameter = If(factor.HasValue, New ObjectParameter("Factor", factor), New ObjectParameter("Factor", GetType(Integer)))

        ' Returns the affected-row count that ExecuteFunction reports for ActualizaPresupuestoCI6.
        ' A result of 0 means no rows were reported affected, which can also happen when the
        ' function changes nothing.
        Return ExecuteFunction("ActualizaPresupuestoCI6", idCtaParameter, presupuestoEneroParameter, presupuestoFebreroParameter, presupuestoMarzoParameter, presupuestoAbrilParameter, presupuestoMayoParameter, presupuestoJunioParameter, presupuestoJulioParameter, presupuestoAgostoParameter, presupuestoSeptiembreParameter, presupuestoOctubreParameter, presupuestoNoviembreParameter, presupuestoDiciembreParameter, factorParameter)
    End Function

    ''' <summary>
    ''' A budget update for the function named ActualizaPresupuestoCuenta6. Its parameter shape and
    ''' conversion rules match ActualizaPresupuestoCuenta5 and ActualizaPresupuestoCuenta7, so a
    ''' change to the parameter list must be made in each one that targets a function with the same
    ''' declaration.
    ''' </summary>
    Public Function ActualizaPresupuestoCuenta6(idCta As Nullable(Of Integer), presupuestoEnero As Nullable(Of Double), presupuestoFebrero As Nullable(Of Double), presupuestoMarzo As Nullable(Of Double), presupuestoAbril As Nullable(Of Double), presupuestoMayo As Nullable(Of Double), presupuestoJunio As Nullable(Of Double), presupuestoJulio As Nullable(Of Double), presupuestoAgosto As Nullable(Of Double), presupuestoSeptiembre As Nullable(Of Double), presupuestoOctubre As Nullable(Of Double), presupuestoNoviembre As Nullable(Of Double), presupuestoDiciembre As Nullable(Of Double), factor As Nullable(Of Integer)) As Integer
        Dim idCtaParameter As ObjectParameter = If(idCta.HasValue, New ObjectParameter("idCta", idCta), New ObjectParameter("idCta", GetType(Integer)))

        Dim presupuestoEneroParameter As ObjectParameter = If(presupuestoEnero.HasValue, New ObjectParameter("PresupuestoEnero", presupuestoEnero), New ObjectParameter("PresupuestoEnero", GetType(Double)))

        Dim presupuestoFebreroParameter As ObjectParameter = If(presupuestoFebrero.HasValue, New ObjectParameter("PresupuestoFebrero", presupuestoFebrero), New ObjectParameter("PresupuestoFebrero", GetType(Double)))

        Dim presupuestoMarzoParameter As ObjectParameter = If(presupuestoMarzo.HasValue, New ObjectParameter("PresupuestoMarzo", presupuestoMarzo), New ObjectParameter("PresupuestoMarzo", GetType(Double)))

        Dim presupuestoAbrilParameter As ObjectParameter = If(presupuestoAbril.HasValue, New ObjectParameter("PresupuestoAbril", presupuestoAbril), New ObjectParameter("PresupuestoAbril", GetType(Double)))

        Dim presupuestoMayoParameter As ObjectParameter = If(presupuestoMayo.HasValue, New ObjectParameter("PresupuestoMayo", presupuestoMayo), New ObjectParameter("PresupuestoMayo", GetType(Double)))

        Dim presupuestoJunioParameter As ObjectParameter = If(presupuestoJunio.HasValue, New ObjectParameter("PresupuestoJunio", presupuestoJunio), New ObjectParameter("PresupuestoJunio", GetType(Double)))

        Dim presupuestoJulioParameter As ObjectParameter = If(presupuestoJulio.HasValue, New ObjectParameter("PresupuestoJulio", presupuestoJulio), New ObjectParameter("PresupuestoJulio", GetType(Double)))

        Dim presupuestoAgostoParameter As ObjectParameter = If(presupuestoAgosto.HasValue, New ObjectParameter("PresupuestoAgosto", presupuestoAgosto), New ObjectParameter("PresupuestoAgosto", GetType(Double)))

        Dim presupuestoSeptiembreParameter As ObjectParameter = If(presupuestoSeptiembre.HasValue, New ObjectParameter("PresupuestoSeptiembre", presupuestoSeptiembre), New ObjectParameter("PresupuestoSeptiembre", GetType(Double)))

        Dim presupuestoOctubreParameter As ObjectParameter = If(presupuestoOctubre.HasValue, New ObjectParameter("PresupuestoOctubre", presupuestoOctubre), New ObjectParameter("PresupuestoOctubre", GetType(Double)))

        Dim presupuestoNoviembreParameter As ObjectParameter = If(presupuestoNoviembre.HasValue, New ObjectParameter("PresupuestoNoviembre", presupuestoNoviembre), New ObjectParameter("PresupuestoNoviembre", GetType(Double)))

        Dim presupuestoDiciembreParameter As ObjectParameter = If(presupuestoDiciembre.HasValue, New ObjectParameter("PresupuestoDiciembre", presupuestoDiciembre), New ObjectParameter("PresupuestoDiciembre", GetType(Double)))

        ' As in the other budget methods, a missing factor is sent as an Integer-typed NULL, not
        ' as zero or one.
        Dim factorParameter As ObjectParameter = If(factor.HasValue, New ObjectParameter("Factor", factor), New ObjectParameter("Factor", GetType(Integer)))

        ' The function name here is the only difference from the Cuenta5 and Cuenta7 variants.
        ' Copying one of those methods to add another means changing just this string and the
        ' method name.
        Return ExecuteFunction("ActualizaPresupuestoCuenta6", idCtaParameter, presupuestoEneroParameter, presupuestoFebreroParameter, presupuestoMarzoParameter, presupuestoAbrilParameter, presupuestoMayoParameter, presupuestoJunioParameter, presupuestoJulioParameter, presupuestoAgostoParameter, presupuestoSeptiembreParameter, presupuestoOctubreParameter, presupuestoNoviembreParameter, presupuestoDiciembreParameter, factorParameter)
    End Function

    ''' <summary>
    ''' Calls the function named ActualizaDocsPendientes with a single id. The id is converted with
    ''' the same null rule as in the other methods, so Nothing becomes an Integer-typed NULL.
    ''' </summary>
    Public Function ActualizaDocsPendientes(idPol As Nullable(Of Integer)) As Integer
        ' The parameter name "idPol" must match the function import's declared parameter. It
        ' differs from the idCta used by the account methods, so these calls are not
        ' interchangeable.
        Dim idPolParameter As ObjectParameter = If(idPol.HasValue, New ObjectParameter("idPol", idPol), New ObjectParameter("idPol", GetType(Integer)))

        ' Returns the row count reported by ExecuteFunction. Callers cannot use the result to tell
        ' whether there were pending documents, only how many rows the call reported affected.
        Return ExecuteFunction("ActualizaDocsPendientes", idPolParameter)
    End Function

    ''' <summary>
    ''' Has the same shape and conversions as ActualizaCuenta6: account id, date, debit, credit and
    ''' factor. It targets the function named ActualizaCuenta7.
    ''' </summary>
    Public Function ActualizaCuenta7(idCta As Nullable(Of Integer), fecha As Nullable(Of Date), importeDebe As Nullable(Of Double), importeHaber As Nullable(Of Double), factor As Nullable(Of Integer)) As Integer
        Dim idCtaParameter As ObjectParameter = If(idCta.HasValue, New ObjectParameter("idCta", idCta), New ObjectParameter("idCta", GetType(Integer)))

        ' A missing date again becomes a Date-typed NULL. A real date is passed with its time part
        ' intact, because no truncation is done here.
        Dim fechaParameter As ObjectParameter = If(fecha.HasValue, New ObjectParameter("Fecha", fecha), New ObjectParameter("Fecha", GetType(Date)))

        Dim importeDebeParameter As ObjectParameter = If(importeDebe.HasValue, New ObjectParameter("ImporteDebe", importeDebe), New ObjectParameter("ImporteDebe", GetType(Double)))

        Dim importeHaberParameter As ObjectParameter = If(importeHaber.HasValue, New ObjectParameter("ImporteHaber", importeHaber), New ObjectParameter("ImporteHaber", GetType(Double)))

        Dim factorParameter As ObjectParameter = If(factor.HasValue, New ObjectParameter("Factor", factor), New ObjectParameter("Factor", GetType(Integer)))

        ' The call runs immediately against the database. Calling ActualizaCuenta6 and
        ' ActualizaCuenta7 one after another makes two separate executions, and they are atomic
        ' only if the caller supplies a surrounding transaction.
        Return ExecuteFunction("ActualizaCuenta7", idCtaParameter, fechaParameter, importeDebeParameter, importeHaberParameter, factorParameter)
    End Function

    ''' <summary>
    ''' Mirrors ActualizaDocsPendientes with the same single idPol parameter, but calls the function
    ''' named ActualizaDocsPendientes1.
    ''' </summary>
    Public Function ActualizaDocsPendientes1(idPol As Nullable(Of Integer)) As Integer
        Dim idPolParameter As ObjectParameter = If(idPol.HasValue, New ObjectParameter("idPol", idPol), New ObjectParameter("idPol", GetType(Integer)))

        ' The name passed to ExecuteFunction is the only thing that separates this method from
        ' ActualizaDocsPendientes. Its return value is likewise the reported affected-row count.
        Return ExecuteFunction("ActualizaDocsPendientes1", idPolParameter)
    End Function

    ''' <summary>
    ''' A budget update for the function named ActualizaPresupuestoCI7. It builds the same fourteen
    ''' parameters as ActualizaPresupuestoCI6 in the same order, and Nothing in any position becomes
    ''' a typed NULL.
    ''' </summary>
    Public Function ActualizaPresupuestoCI7(idCta As Nullable(Of Integer), presupuestoEnero As Nullable(Of Double), presupuestoFebrero As Nullable(Of Double), presupuestoMarzo As Nullable(Of Double), presupuestoAbril As Nullable(Of Double), presupuestoMayo As Nullable(Of Double), presupuestoJunio As Nullable(Of Double), presupuestoJulio As Nullable(Of Double), presupuestoAgosto As Nullable(Of Double), presupuestoSeptiembre As Nullable(Of Double), presupuestoOctubre As Nullable(Of Double), presupuestoNoviembre As Nullable(Of Double), presupuestoDiciembre As Nullable(Of Double), factor As Nullable(Of Integer)) As Integer
        Dim idCtaParameter As ObjectParameter = If(idCta.HasValue, New ObjectParameter("idCta", idCta), New ObjectParameter("idCta", GetType(Integer)))

        Dim presupuestoEneroParameter As ObjectParameter = If(presupuestoEnero.HasValue, New ObjectParameter("PresupuestoEnero", presupuestoEnero), New ObjectParameter("PresupuestoEnero", GetType(Double)))

        Dim presupuestoFebreroParameter As ObjectParameter = If(presupuestoFebrero.HasValue, New ObjectParameter("PresupuestoFebrero", presupuestoFebrero), New ObjectParameter("PresupuestoFebrero", GetType(Double)))

        Dim presupuestoMarzoParameter As ObjectParameter = If(presupuestoMarzo.HasValue, New ObjectParameter("PresupuestoMarzo", presupuestoMarzo), New ObjectParameter("PresupuestoMarzo", GetType(Double)))

        Dim presupuestoAbrilParameter As ObjectParameter = If(presupuestoAbril.HasValue, New ObjectParameter("PresupuestoAbril", presupuestoAbril), New ObjectParameter("PresupuestoAbril", GetType(Double)))

        Dim presupuestoMayoParameter As ObjectParameter = If(presupuestoMayo.HasValue, New ObjectParameter("PresupuestoMayo", presupuestoMayo), New ObjectParameter("PresupuestoMayo", GetType(Double)))

        Dim presupuestoJunioParameter As ObjectParameter = If(presupuestoJunio.HasValue, New ObjectParameter("PresupuestoJunio", presupuestoJunio), New ObjectParameter("PresupuestoJunio", GetType(Double)))

        Dim presupuestoJulioParameter As ObjectParameter = If(presupuestoJulio.HasValue, New ObjectParameter("PresupuestoJulio", presupuestoJulio), New ObjectParameter("PresupuestoJulio", GetType(Double)))

        Dim presupuestoAgostoParameter As ObjectParameter = If(presupuestoAgosto.HasValue, New ObjectParameter("PresupuestoAgosto", presupuestoAgosto), New ObjectParameter("PresupuestoAgosto", GetType(Double)))

        Dim presupuestoSeptiembreParameter As ObjectParameter = If(presupuestoSeptiembre.HasValue, New ObjectParameter("PresupuestoSeptiembre", presupuestoSeptiembre), New ObjectParameter("PresupuestoSeptiembre", GetType(Double)))

        Dim presupuestoOctubreParameter As ObjectParameter = If(presupuestoOctubre.HasValue, New ObjectParameter("PresupuestoOctubre", presupuestoOctubre), New ObjectParameter("PresupuestoOctubre", GetType(Double)))

        Dim presupuestoNoviembreParameter As ObjectParameter = If(presupuestoNoviembre.HasValue, New ObjectParameter("PresupuestoNoviembre", presupuestoNoviembre), New ObjectParameter("PresupuestoNoviembre", GetType(Double)))

        Dim presupuestoDiciembreParameter As ObjectParameter = If(presupuestoDiciembre.HasValue, New ObjectParameter("PresupuestoDiciembre", presupuestoDiciembre), New ObjectParameter("PresupuestoDiciembre", GetType(Double)))

        Dim factorParameter As ObjectParameter = If(factor.HasValue, New ObjectParameter("Factor", factor), New ObjectParameter("Factor", GetType(Integer)))

        ' Passes all fourteen parameters in declaration order to the function named
        ' ActualizaPresupuestoCI7 and returns the row count it reports.
        Return ExecuteFunction("ActualizaPresupuestoCI7", idCtaParameter, presupuestoEneroParameter, presupuestoFebreroParameter, presupuestoMarzoParameter, presupuestoAbrilParameter, presupuestoMayoParameter, presupuestoJunioParameter, presupuestoJulioParameter, presupuestoAgostoParameter, presupuestoSeptiembreParameter, presupuestoOctubreParameter, presupuestoNoviembreParameter, presupuestoDiciembreParameter, factorParameter)
    End Function

    ''' <summary>
    ''' The last budget variant, which targets the function named ActualizaPresupuestoCuenta7.
    ''' Argument handling is identical to the other ActualizaPresupuestoCuenta methods: each month
    ''' is sent as given or as a Double-typed NULL.
    ''' </summary>
    Public Function ActualizaPresupuestoCuenta7(idCta As Nullable(Of Integer), presupuestoEnero As Nullable(Of Double), presupuestoFebrero As Nullable(Of Double), presupuestoMarzo As Nullable(Of Double), presupuestoAbril As Nullable(Of Double), presupuestoMayo As Nullable(Of Double), presupuestoJunio As Nullable(Of Double), presupuestoJulio As Nullable(Of Double), presupuestoAgosto As Nullable(Of Double), presupuestoSeptiembre As Nullable(Of Double), presupuestoOctubre As Nullable(Of Double), presupuestoNoviembre As Nullable(Of Double), presupuestoDiciembre As Nullable(Of Double), factor As Nullable(Of Integer)) As Integer
        Dim idCtaParameter As ObjectParameter = If(idCta.HasValue, New ObjectParameter("idCta", idCta), New ObjectParameter("idCta", GetType(Integer)))

        Dim presupuestoEneroParameter As ObjectParameter = If(presupuestoEnero.HasValue, New ObjectParameter("PresupuestoEnero", presupuestoEnero), New ObjectParameter("PresupuestoEnero", GetType(Double)))

        Dim presupuestoFebreroParameter As ObjectParameter = If(presupuestoFebrero.HasValue, New ObjectParameter("PresupuestoFebrero", presupuestoFebrero), New ObjectParameter("PresupuestoFebrero", GetType(Double)))

        Dim presupuestoMarzoParameter As ObjectParameter = If(presupuestoMarzo.HasValue, New ObjectParameter("PresupuestoMarzo", presupuestoMarzo), New ObjectParameter("PresupuestoMarzo", GetType(Double)))

        Dim presupuestoAbrilParameter As ObjectParameter = If(presupuestoAbril.HasValue, New ObjectParameter("PresupuestoAbril", presupuestoAbril), New ObjectParameter("PresupuestoAbril", GetType(Double)))

        Dim presupuestoMayoParameter As ObjectParameter = If(presupuestoMayo.HasValue, New ObjectParameter("PresupuestoMayo", presupuestoMayo), New ObjectParameter("PresupuestoMayo", GetType(Double)))

        Dim presupuestoJunioParameter As ObjectParameter = If(presupuestoJunio.HasValue, New ObjectParameter("PresupuestoJunio", presupuestoJunio), New ObjectParameter("PresupuestoJunio", GetType(Double)))

        Dim presupuestoJulioParameter As ObjectParameter = If(presupuestoJulio.HasValue, New ObjectParameter("PresupuestoJulio", presupuestoJulio), New ObjectParameter("PresupuestoJulio", GetType(Double)))

        Dim presupuestoAgostoParameter As ObjectParameter = If(presupuestoAgosto.HasValue, New ObjectParameter("PresupuestoAgosto", presupuestoAgosto), New ObjectParameter("PresupuestoAgosto", GetType(Double)))

        Dim presupuestoSeptiembreParameter As ObjectParameter = If(presupuestoSeptiembre.HasValue, New ObjectParameter("PresupuestoSeptiembre", presupuestoSeptiembre), New ObjectParameter("PresupuestoSeptiembre", GetType(Double)))

        Dim presupuestoOctubreParameter As ObjectParameter = If(presupuestoOctubre.HasValue, New ObjectParameter("PresupuestoOctubre", presupuestoOctubre), New ObjectParameter("PresupuestoOctubre", GetType(Double)))

        Dim presupuestoNoviembreParameter As ObjectParameter = If(presupuestoNoviembre.HasValue, New ObjectParameter("PresupuestoNoviembre", presupuestoNoviembre), New ObjectParameter("PresupuestoNoviembre", GetType(Double)))

        Dim presupuestoDiciembreParameter As ObjectParameter = If(presupuestoDiciembre.HasValue, New ObjectParameter("PresupuestoDiciembre", presupuestoDiciembre), New ObjectParameter("PresupuestoDiciembre", GetType(Double)))

        Dim factorParameter As ObjectParameter = If(factor.HasValue, New ObjectParameter("Factor", factor), New ObjectParameter("Factor", GetType(Integer)))

        ' Executes ActualizaPresupuestoCuenta7 right away and returns the reported affected-row
        ' count. A mismatch between these parameter names and the model's function import shows up
        ' only here, when the method is called.
        Return ExecuteFunction("ActualizaPresupuestoCuenta7", idCtaParameter, presupuestoEneroParameter, presupuestoFebreroParameter, presupuestoMarzoParameter, presupuestoAbrilParameter, presupuestoMayoParameter, presupuestoJunioParameter, presupuestoJulioParameter, presupuestoAgostoParameter, presupuestoSeptiembreParameter, presupuestoOctubreParameter, presupuestoNoviembreParameter, presupuestoDiciembreParameter, factorParameter)
    End Function


End Class
