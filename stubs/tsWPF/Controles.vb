' Stand-in for tsWPF (the maker's WPF library): the context contract, the base user control, the
' grid control and the context look-up of an entity.
Imports System.Data.Entity.Core.Objects
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.CompilerServices

''' <summary>A context that the screens save through.</summary>
Public Interface ItsObjectContext
    Function GuardarCambios() As Integer
End Interface

''' <summary>
''' Base of the application's screens. Here a plain class, so that the context that holds one
''' also loads where WPF is not available.
''' </summary>
Public Class tsUserControl

    ''' <summary>True while the screen runs in super-user mode.</summary>
    Public Property ModoSuperUsuario As Boolean
End Class

Public Class tsGridControl
    Inherits DevExpress.Xpf.Grid.GridControl
End Class

Public Module modExtensiones

    ''' <summary>The context that tracks the entity.</summary>
    <Extension()>
    Public Function ObtieneContexto(Entidad As EntityObject) As ObjectContext
        Return tsl5.Extensiones.ObtieneContexto(Entidad)
    End Function

End Module
