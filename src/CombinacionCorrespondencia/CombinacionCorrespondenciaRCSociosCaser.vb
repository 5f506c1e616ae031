' Declares one data-only class whose every member is a public auto-implemented String property,
' with no constructor, methods or logic. An instance is filled by assigning properties one at a
' time and read back the same way. Nothing is computed, checked or converted, so each value comes
' back exactly as the caller set it, and an unset property stays Nothing. Many quantities repeat
' as six numbered variants, suffixes 1 through 6.
Namespace CombinacionCorrespondencia
Public Class CombinacionCorrespondenciaRCSociosCaser

    ''' <summary>
    ''' No property reads or depends on another, so any subset may be set, in any order, and the
    ''' rest simply remain Nothing.
    ''' </summary>
    Public Property Nombre As String

    Public Property Situacion As String

    Public Property TMunicipal As String

    Public Property FProvincia As String

    Public Property Descripcion As String

    Public Property Equino As String

    Public Property VacunoManso As String

    Public Property Porcino As String

    Public Property OvinoCaprino As String

    Public Property Aviar As String

    Public Property Cunicula As String

    ''' <summary>
    ''' TotalGanado is stored, not derived: changing Equino through Cunicula leaves it untouched, so
    ''' keeping it consistent with them is up to the caller.
    ''' </summary>
    Public Property TotalGanado As String

    Public Property VacunoBravo As String

    ''' <summary>
    ''' The unnumbered MenorSinJabalies, MenorConJabalies, MayorSinMalla and MayorConMalla are
    ''' separate properties from the numbered ones of the same prefix further down; setting one does
    ''' not fill the others.
    ''' </summary>
    Public Property MenorSinJabalies As String

    Public Property MenorConJabalies As String

    Public Property MayorSinMalla As String

    Public Property MayorConMalla As String

    Public Property HasLabor As String

    Public Property HasDehesa As String

    ''' <summary>
    ''' Like TotalGanado, TotalSuperficie is not computed from HasLabor and HasDehesa; it holds
    ''' whatever text was assigned.
    ''' </summary>
    Public Property TotalSuperficie As String

    Public Property OpcionElegida As String

    Public Property Total As String

    ''' <summary>
    ''' Kept as plain text; no length, format or checksum validation happens in this class.
    ''' </summary>
    Public Property IBAN As String

    ''' <summary>
    ''' From here through PTotal6, each prefix has exactly six numbered properties, 1 to 6. There is
    ''' no indexed or collection access, so a seventh variant would need new properties.
    ''' </summary>
    Public Property DañosMateriales1 As String

    Public Property DañosMateriales2 As String

    Public Property DañosMateriales3 As String

    Public Property DañosMateriales4 As String

    Public Property DañosMateriales5 As String

    Public Property DañosMateriales6 As String

    Public Property Sublimite1 As String

    Public Property Sublimite2 As String

    Public Property Sublimite3 As String

    Public Property Sublimite4 As String

    Public Property Sublimite5 As String

    Public Property Sublimite6 As String

    Public Property Patronal1 As String

    Public Property Patronal2 As String

    Public Property Patronal3 As String

    Public Property Patronal4 As String

    Public Property Patronal5 As String

    Public Property Patronal6 As String

    Public Property PNetaLabor1 As String

    Public Property PNetaLabor2 As String

    Public Property PNetaLabor3 As String

    Public Property PNetaLabor4 As String

    Public Property PNetaLabor5 As String

    Public Property PNetaLabor6 As String

    Public Property PNetaGanado1 As String

    Public Property PNetaGanado2 As String

    Public Property PNetaGanado3 As String

    Public Property PNetaGanado4 As String

    Public Property PNetaGanado5 As String

    Public Property PNetaGanado6 As String

    Public Property PNetaGanaderia1 As String

    Public Property PNetaGanaderia2 As String

    Public Property PNetaGanaderia3 As String

    Public Property PNetaGanaderia4 As String

    Public Property PNetaGanaderia5 As String

    Public Property PNetaGanaderia6 As String

    Public Property PSubtotal1 As String

    Public Property PSubtotal2 As String

    Public Property PSubtotal3 As String

    Public Property PSubtotal4 As String

    Public Property PSubtotal5 As String

    Public Property PSubtotal6 As String

    Public Property MenorSinJabalies1 As String

    Public Property MenorSinJabalies2 As String

    Public Property MenorSinJabalies3 As String

    Public Property MenorSinJabalies4 As String

    Public Property MenorSinJabalies5 As String

    Public Property MenorSinJabalies6 As String

    Public Property MenorConJabalies1 As String

    Public Property MenorConJabalies2 As String

    Public Property MenorConJabalies3 As String

    Public Property MenorConJabalies4 As String

    Public Property MenorConJabalies5 As String

    Public Property MenorConJabalies6 As String

    Public Property MayorSinMalla1 As String

    Public Property MayorSinMalla2 As String

    Public Property MayorSinMalla3 As String

    Public Property MayorSinMalla4 As String

    Public Property MayorSinMalla5 As String

    Public Property MayorSinMalla6 As String

    Public Property MayorConMalla1 As String

    Public Property MayorConMalla2 As String

    Public Property MayorConMalla3 As String

    Public Property MayorConMalla4 As String

    Public Property MayorConMalla5 As String

    Public Property MayorConMalla6 As String

    ''' <summary>
    ''' CotosSubtotal1 to 6 are not sums of the four preceding numbered groups; each is set
    ''' independently.
    ''' </summary>
    Public Property CotosSubtotal1 As String

    Public Property CotosSubtotal2 As String

    Public Property CotosSubtotal3 As String

    Public Property CotosSubtotal4 As String

    Public Property CotosSubtotal5 As String

    Public Property CotosSubtotal6 As String

    Public Property PNeta1 As String

    Public Property PNeta2 As String

    Public Property PNeta3 As String

    Public Property PNeta4 As String

    Public Property PNeta5 As String

    Public Property PNeta6 As String

    Public Property Impuestos1 As String

    Public Property Impuestos2 As String

    Public Property Impuestos3 As String

    Public Property Impuestos4 As String

    Public Property Impuestos5 As String

    Public Property Impuestos6 As String

    ''' <summary>
    ''' PTotal with a given suffix is not calculated from PNeta and Impuestos of the same suffix, so
    ''' all three must be filled separately.
    ''' </summary>
    Public Property PTotal1 As String

    Public Property PTotal2 As String

    Public Property PTotal3 As String

    Public Property PTotal4 As String

    Public Property PTotal5 As String

    Public Property PTotal6 As String

    ''' <summary>
    ''' Properties from here on are single-valued rather than numbered.
    ''' </summary>
    Public Property AseguradoCIF As String

    Public Property AseguradoNombre As String

    Public Property AseguradoApellidos As String

    Public Property AseguradoDireccion As String

    Public Property AseguradoCodigoPostal As String

    Public Property AseguradoTelefono1 As String

    Public Property AseguradoTelefono2 As String

    Public Property AseguradoCorreo As String

    ''' <summary>
    ''' Both are Strings, so no date format and no ordering between them is enforced here.
    ''' </summary>
    Public Property FechaEfecto As String

    Public Property FechaVencimiento As String

End Class
End Namespace
