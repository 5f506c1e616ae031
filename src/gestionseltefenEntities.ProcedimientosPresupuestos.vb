' Wraps database functions of the entity model as typed methods on the object context. Callers
' pass nullable .NET values and get back the Integer that ObjectContext.ExecuteFunction returns.
' Every method follows one path: each argument becomes a named ObjectParameter, which carries the
' value when one is supplied and only a CLR type when the argument is Nothing, and the full set is
' handed to ExecuteFunction under the function's model name. The methods share no state beyond the
' context itself, and the shown code requires no call order. Five methods take an account id,
' twelve monthly amounts and a factor, and two take an account id, a date, two amounts and a
' factor.
Imports System.Data.Entity.Core.Objects

Partial Public Class gestionseltefenEntities
    Inherits ObjectContext
    Implements tsWPF.ItsObjectContext


    ''' <summary>
    ''' Runs the model function ActualizaPresupuestoCI3 with idCta, twelve monthly amounts from
    ''' Enero to Diciembre, and Factor. Every argument may be Nothing, and that parameter then goes
    ''' to the function as NULL instead of being left out. For example, idCta = 7, presupuestoEnero
    ''' = 1200.5, factor = 1 and every other month Nothing produce fourteen parameters: three with
    ''' values and eleven typed but empty.
    ''' </summary>
    Public Function ActualizaPresupuestoCI3(idCta As Nullable(Of Integer), presupuestoEnero As Nullable(Of Double), presupuestoFebrero As Nullable(Of Double), presupuestoMarzo As Nullable(Of Double), presupuestoAbril As Nullable(Of Double), presupuestoMayo As Nullable(Of Double), presupuestoJunio As Nullable(Of Double), presupuestoJulio As Nullable(Of Double), presupuestoAgosto As Nullable(Of Double), presupuestoSeptiembre As Nullable(Of Double), presupuestoOctubre As Nullable(Of Double), presupuestoNoviembre As Nullable(Of Double), presupuestoDiciembre As Nullable(Of Double), factor As Nullable(Of Integer)) As Integer
        ' When idCta has a value, the parameter is built from the value and takes its type from
        ' it. When idCta is Nothing, the (name, Type) constructor builds an Integer parameter with
        ' no value, so the function still receives every parameter it declares. The quoted string,
        ' not the VB argument name, decides which function parameter gets the value, so changing
        ' it redirects the value.
        Dim idCtaParameter As ObjectParameter = If(idCta.HasValue, New ObjectParameter("idCta", idCta), New ObjectParameter("idCta", GetType(Integer)))

        ' The month parameters fall back to GetType(Double) to match their Nullable(Of Double)
        ' arguments. If a month's declared type in the function changes, the argument type and
        ' this GetType have to change together, or the value and the empty case will disagree.
        Dim presupuestoEneroParameter As ObjectParameter = If(presupuestoEnero.HasValue, New ObjectParameter("PresupuestoEnero", presupuestoEnero), New ObjectParameter("PresupuestoEnero", GetType(Double)))

        ' A month left as Nothing is not treated as zero here: 0.0 is sent as a real value, while
        ' Nothing is sent as NULL, and only the function decides how each is handled.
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

        ' Factor is passed through as an Integer exactly as given. Nothing in this method scales
        ' or checks the monthly amounts against it, so any effect it has happens inside the
        ' database function.
        Dim factorParameter As ObjectParameter = If(factor.HasValue, New ObjectParameter("Factor", factor), New ObjectParameter("Factor", GetType(Integer)))

        ' ExecuteFunction resolves the unqualified name against the context's default container
        ' and runs the function with the fourteen parameters, listed in the same order as the
        ' method's arguments. Its Integer result is returned unchanged. Nothing here catches
        ' exceptions, so a failing call reaches the caller as an exception rather than as a return
        ' value.
        Return ExecuteFunction("ActualizaPresupuestoCI3", idCtaParameter, presupuestoEneroParameter, presupuestoFebreroParameter, presupuestoMarzoParameter, presupuestoAbrilParameter, presupuestoMayoParameter, presupuestoJunioParameter, presupuestoJulioParameter, presupuestoAgostoParameter, presupuestoSeptiembreParameter, presupuestoOctubreParameter, presupuestoNoviembreParameter, presupuestoDiciembreParameter, factorParameter)
    End Function

    ''' <summary>
    ''' Builds the same fourteen parameters as ActualizaPresupuestoCI3 but runs
    ''' ActualizaPresupuestoCuenta3. In this code the two methods differ only in the function name
    ''' passed at the end, so a change to the shared parameter list has to be repeated in each copy.
    ''' </summary>
    Public Function ActualizaPresupuestoCuenta3(idCta As Nullable(Of Integer), presupuestoEnero As Nullable(Of Double), presupuestoFebrero As Nullable(Of Double), presupuestoMarzo As Nullable(Of Double), presupuestoAbril As Nullable(Of Double), presupuestoMayo As Nullable(Of Double), presupuestoJunio As Nullable(Of Double), presupuestoJulio As Nullable(Of Double), presupuestoAgosto As Nullable(Of Double), presupuestoSeptiembre As Nullable(Of Double), presupuestoOctubre As Nullable(Of Double), presupuestoNoviembre As Nullable(Of Double), presupuestoDiciembre As Nullable(Of Double), factor As Nullable(Of Integer)) As Integer
        ' An idCta of Nothing does not stop the call: an empty Integer parameter is sent, and
        ' whether a NULL account id is accepted depends on the function, not on this method.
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

        ' Factor uses the same Integer fallback as in the other methods, so a Nothing factor
        ' reaches the function as NULL.
        Dim factorParameter As ObjectParameter = If(factor.HasValue, New ObjectParameter("Factor", factor), New ObjectParameter("Factor", GetType(Integer)))

        ' The function name string must name a function import the model actually contains. The VB
        ' method name plays no part in choosing what runs.
        Return ExecuteFunction("ActualizaPresupuestoCuenta3", idCtaParameter, presupuestoEneroParameter, presupuestoFebreroParameter, presupuestoMarzoParameter, presupuestoAbrilParameter, presupuestoMayoParameter, presupuestoJunioParameter, presupuestoJulioParameter, presupuestoAgostoParameter, presupuestoSeptiembreParameter, presupuestoOctubreParameter, presupuestoNoviembreParameter, presupuestoDiciembreParameter, factorParameter)
    End Function

    ''' <summary>
    ''' Sends a single dated amount to ActualizaCuenta4 as five parameters: idCta, Fecha,
    ''' ImporteDebe, ImporteHaber and Factor. For example, importeDebe = 250.0 with importeHaber =
    ''' Nothing gives ImporteDebe the value 250.0 and makes ImporteHaber an empty Double parameter
    ''' that arrives as NULL.
    ''' </summary>
    Public Function ActualizaCuenta4(idCta As Nullable(Of Integer), fecha As Nullable(Of Date), importeDebe As Nullable(Of Double), importeHaber As Nullable(Of Double), factor As Nullable(Of Integer)) As Integer
        Dim idCtaParameter As ObjectParameter = If(idCta.HasValue, New ObjectParameter("idCta", idCta), New ObjectParameter("idCta", GetType(Integer)))

        ' A supplied Date is sent whole, including any time of day, since nothing here truncates
        ' it. A Nothing fecha becomes an empty Date parameter.
        Dim fechaParameter As ObjectParameter = If(fecha.HasValue, New ObjectParameter("Fecha", fecha), New ObjectParameter("Fecha", GetType(Date)))

        ' ImporteDebe and ImporteHaber are built independently. The method does not require
        ' exactly one of them, check signs, or reject both being Nothing or both being set.
        Dim importeDebeParameter As ObjectParameter = If(importeDebe.HasValue, New ObjectParameter("ImporteDebe", importeDebe), New ObjectParameter("ImporteDebe", GetType(Double)))

        Dim importeHaberParameter As ObjectParameter = If(importeHaber.HasValue, New ObjectParameter("ImporteHaber", importeHaber), New ObjectParameter("ImporteHaber", GetType(Double)))

        Dim factorParameter As ObjectParameter = If(factor.HasValue, New ObjectParameter("Factor", factor), New ObjectParameter("Factor", GetType(Integer)))

        ' The five parameters go to ExecuteFunction in argument order, and its Integer result is
        ' returned as is.
        Return ExecuteFunction("ActualizaCuenta4", idCtaParameter, fechaParameter, importeDebeParameter, importeHaberParameter, factorParameter)
    End Function

    ''' <summary>
    ''' Same shape and null handling as ActualizaPresupuestoCI3, sent to ActualizaPresupuestoCI4.
    ''' Each method repeats the parameter building instead of sharing a helper, so a new or renamed
    ''' month must be edited in every copy.
    ''' </summary>
    Public Function ActualizaPresupuestoCI4(idCta As Nullable(Of Integer), presupuestoEnero As Nullable(Of Double), presupuestoFebrero As Nullable(Of Double), presupuestoMarzo As Nullable(Of Double), presupuestoAbril As Nullable(Of Double), presupuestoMayo As Nullable(Of Double), presupuestoJunio As Nullable(Of Double), presupuestoJulio As Nullable(Of Double), presupuestoAgosto As Nullable(Of Double), presupuestoSeptiembre As Nullable(Of Double), presupuestoOctubre As Nullable(Of Double), presupuestoNoviembre As Nullable(Of Double), presupuestoDiciembre As Nullable(Of Double), factor As Nullable(Of Integer)) As Integer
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

        ' Factor falls back to GetType(Integer) here as in the other methods. Passing Nothing
        ' therefore sends NULL, not zero.
        Dim factorParameter As ObjectParameter = If(factor.HasValue, New ObjectParameter("Factor", factor), New ObjectParameter("Factor", GetType(Integer)))

        ' Returns ExecuteFunction's Integer unchanged. Because the result is not inspected,
        ' callers that need to know whether rows changed have to check the value themselves.
        Return ExecuteFunction("ActualizaPresupuestoCI4", idCtaParameter, presupuestoEneroParameter, presupuestoFebreroParameter, presupuestoMarzoParameter, presupuestoAbrilParameter, presupuestoMayoParameter, presupuestoJunioParameter, presupuestoJulioParameter, presupuestoAgostoParameter, presupuestoSeptiembreParameter, presupuestoOctubreParameter, presupuestoNoviembreParameter, presupuestoDiciembreParameter, factorParameter)
    End Function

    ''' <summary>
    ''' Builds the fourteen-parameter set once more and runs ActualizaPresupuestoCuenta4. A Nothing
    ''' month becomes an empty Double parameter and a supplied month keeps its exact Double value.
    ''' </summary>
    Public Function ActualizaPresupuestoCuenta4(idCta As Nullable(Of Integer), presupuestoEnero As Nullable(Of Double), presupuestoFebrero As Nullable(Of Double), presupuestoMarzo As Nullable(Of Double), presupuestoAbril As Nullable(Of Double), presupuestoMayo As Nullable(Of Double), presupuestoJunio As Nullable(Of Double), presupuestoJulio As Nullable(Of Double), presupuestoAgosto As Nullable(Of Double), presupuestoSeptiembre As Nullable(Of Double), presupuestoOctubre As Nullable(Of Double), presupuestoNoviembre As Nullable(Of Double), presupuestoDiciembre As Nullable(Of Double), factor As Nullable(Of Integer)) As Integer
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

        ' The Factor fallback follows the same Integer pattern as the other methods, so all seven
        ' methods treat a Nothing factor the same way.
        Dim factorParameter As ObjectParameter = If(factor.HasValue, New ObjectParameter("Factor", factor), New ObjectParameter("Factor", GetType(Integer)))

        ' Unlike the five-parameter methods, this call passes fourteen parameters. Mixing up the
        ' two groups of methods would send a parameter set that does not fit the named function.
        Return ExecuteFunction("ActualizaPresupuestoCuenta4", idCtaParameter, presupuestoEneroParameter, presupuestoFebreroParameter, presupuestoMarzoParameter, presupuestoAbrilParameter, presupuestoMayoParameter, presupuestoJunioParameter, presupuestoJulioParameter, presupuestoAgostoParameter, presupuestoSeptiembreParameter, presupuestoOctubreParameter, presupuestoNoviembreParameter, presupuestoDiciembreParameter, factorParameter)
    End Function

    ''' <summary>
    ''' Same five parameters and null handling as ActualizaCuenta4, sent to ActualizaCuenta5. For
    ''' example, idCta = 3, importeHaber = 80.0 and importeDebe = Nothing send ImporteHaber = 80.0
    ''' and an empty ImporteDebe.
    ''' </summary>
    Public Function ActualizaCuenta5(idCta As Nullable(Of Integer), fecha As Nullable(Of Date), importeDebe As Nullable(Of Double), importeHaber As Nullable(Of Double), factor As Nullable(Of Integer)) As Integer
        Dim idCtaParameter As ObjectParameter = If(idCta.HasValue, New ObjectParameter("idCta", idCta), New ObjectParameter("idCta", GetType(Integer)))

        ' Fecha falls back to GetType(Date) exactly as in ActualizaCuenta4, so a missing date
        ' reaches the function as NULL rather than as a default date.
        Dim fechaParameter As ObjectParameter = If(fecha.HasValue, New ObjectParameter("Fecha", fecha), New ObjectParameter("Fecha", GetType(Date)))

        Dim importeDebeParameter As ObjectParameter = If(importeDebe.HasValue, New ObjectParameter("ImporteDebe", importeDebe), New ObjectParameter("ImporteDebe", GetType(Double)))

        Dim importeHaberParameter As ObjectParameter = If(importeHaber.HasValue, New ObjectParameter("ImporteHaber", importeHaber), New ObjectParameter("ImporteHaber", GetType(Double)))

        ' Factor is forwarded untouched. No sign or range is enforced on it here.
        Dim factorParameter As ObjectParameter = If(factor.HasValue, New ObjectParameter("Factor", factor), New ObjectParameter("Factor", GetType(Integer)))

        ' Runs ActualizaCuenta5 and returns ExecuteFunction's Integer. Errors from the call
        ' propagate to the caller, since nothing here handles them.
        Return ExecuteFunction("ActualizaCuenta5", idCtaParameter, fechaParameter, importeDebeParameter, importeHaberParameter, factorParameter)
    End Function

    ''' <summary>
    ''' Last monthly-amount wrapper: the same idCta, twelve months and Factor, run as
    ''' ActualizaPresupuestoCI5. With every argument Nothing the call still goes out, with fourteen
    ''' empty typed parameters.
    ''' </summary>
    Public Function ActualizaPresupuestoCI5(idCta As Nullable(Of Integer), presupuestoEnero As Nullable(Of Double), presupuestoFebrero As Nullable(Of Double), presupuestoMarzo As Nullable(Of Double), presupuestoAbril As Nullable(Of Double), presupuestoMayo As Nullable(Of Double), presupuestoJunio As Nullable(Of Double), presupuestoJulio As Nullable(Of Double), presupuestoAgosto As Nullable(Of Double), presupuestoSeptiembre As Nullable(Of Double), presupuestoOctubre As Nullable(Of Double), presupuestoNoviembre As Nullable(Of Double), presupuestoDiciembre As Nullable(Of Double), factor As Nullable(Of Integer)) As Integer
        Dim idCtaParameter As ObjectParameter = If(idCta.HasValue, New ObjectParameter("idCta", idCta), New ObjectParameter("idCta", GetType(Integer)))

        ' Enero is built like every other month: a value when given, otherwise an empty Double
        ' parameter that the function receives as NULL.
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

        ' Diciembre is the last of the twelve month parameters. Together with idCta and Factor it
        ' makes up the fourteen passed below.
        Dim presupuestoDiciembreParameter As ObjectParameter = If(presupuestoDiciembre.HasValue, New ObjectParameter("PresupuestoDiciembre", presupuestoDiciembre), New ObjectParameter("PresupuestoDiciembre", GetType(Double)))

        ' Factor keeps its Integer type whether or not a value is supplied, so the parameter's
        ' type does not depend on the input.
        Dim factorParameter As ObjectParameter = If(factor.HasValue, New ObjectParameter("Factor", factor), New ObjectParameter("Factor", GetType(Integer)))

        ' Passes the fourteen parameters to ActualizaPresupuestoCI5 and returns ExecuteFunction's
        ' Integer unchanged. The caller gets the raw result, with no check on it in this method.
        Return ExecuteFunction("ActualizaPresupuestoCI5", idCtaParameter, presupuestoEneroParameter, presupuestoFebreroParameter, presupuestoMarzoParameter, presupuestoAbrilParameter, presupuestoMayoParameter, presupuestoJunioParameter, presupuestoJulioParameter, presupuestoAgostoParameter, presupuestoSeptiembreParameter, presupuestoOctubreParameter, presupuestoNoviembreParameter, presupuestoDiciembreParameter, factorParameter)
    End Function

End Class
