' Stand-in for the DevExpress WPF controls (DevExpress.Xpf.Core and DevExpress.Xpf.Grid), built on
' plain WPF: a window, a message box, a splash-screen handle and a searchable grid.
Imports System.Windows
Imports System.Windows.Controls
Imports System.Windows.Data
Imports System.Windows.Input
Imports System.Windows.Markup

<Assembly: XmlnsDefinition("http://schemas.devexpress.com/winfx/2008/xaml/core", "DevExpress.Xpf.Core")>
<Assembly: XmlnsDefinition("http://schemas.devexpress.com/winfx/2008/xaml/grid", "DevExpress.Xpf.Grid")>

Namespace DevExpress.Xpf.Core

    Public Class DXWindow
        Inherits Window
    End Class

    Public Class DXMessageBox
        Public Shared Function Show(texto As String, titulo As String) As MessageBoxResult
            Return MessageBox.Show(texto, titulo)
        End Function
    End Class

    ''' <summary>The splash window of the host program; the project itself shows none, it only closes it.</summary>
    Public Class DXSplashScreen
        Private Shared ventana As Window

        Public Shared ReadOnly Property IsActive As Boolean
            Get
                ' ventana is never assigned in this stub, so IsActive is always False and Close
                ' does nothing, unlike DevExpress, where both act on a splash screen opened with
                ' DXSplashScreen.Show.
                Return ventana IsNot Nothing AndAlso ventana.IsVisible
            End Get
        End Property

        Public Shared Sub Close()
            If ventana IsNot Nothing Then ventana.Close()
            ventana = Nothing
        End Sub
    End Class

End Namespace

Namespace DevExpress.Xpf.Grid

    ''' <summary>A search box above a data grid; the rows shown are those whose columns contain the
    ''' text searched.</summary>
    Public Class GridControl
        Inherits DockPanel

        ''' <summary>
        ''' The whole grid is read-only here, so a column whose ReadOnly is False still cannot be
        ''' edited, unlike DevExpress, where cells are editable unless the view or column forbids
        ''' it.
        ''' </summary>
        Private ReadOnly dg As New DataGrid With {.AutoGenerateColumns = False, .IsReadOnly = True}
        Private _View As TableView

        Public Sub New()
            Children.Add(dg)
        End Sub

        Public ReadOnly Property Columns As ObjectModel.ObservableCollection(Of DataGridColumn)
            Get
                Return dg.Columns
            End Get
        End Property

        Public Property ItemsSource As Collections.IEnumerable
            Get
                Return dg.ItemsSource
            End Get
            Set(value As Collections.IEnumerable)
                dg.ItemsSource = value
            End Set
        End Property

        Public ReadOnly Property CurrentItem As Object
            Get
                Return dg.SelectedItem
            End Get
        End Property

        Public Property View As TableView
            Get
                Return _View
            End Get
            Set(value As TableView)
                _View = value
                SetDock(value.SearchControl, Dock.Top)
                Children.Insert(0, value.SearchControl)
                AddHandler dg.MouseDoubleClick, Sub(s, e) value.OnMouseDoubleClick(e)
                AddHandler value.SearchControl.TextChanged, Sub(s, e) Filtra(value.SearchControl.Text)
            End Set
        End Property

        Private Sub Filtra(texto As String)
            Dim campos = Columns.OfType(Of GridColumn).Select(Function(c) c.FieldName).ToList()
            dg.Items.Filter = Function(o) texto = "" OrElse campos.Any(Function(c)
                                                                              Dim v = o.GetType().GetProperty(c)?.GetValue(o)
                                                                              Return v IsNot Nothing AndAlso v.ToString().IndexOf(texto, StringComparison.CurrentCultureIgnoreCase) >= 0
                                                                          End Function)
        End Sub
    End Class

    Public Class GridColumn
        Inherits DataGridTextColumn

        Public Property FieldName As String
            Get
                Return CType(Binding, Binding)?.Path.Path
            End Get
            Set(value As String)
                Binding = New Binding(value)
            End Set
        End Property

        Public Property [ReadOnly] As Boolean
            Get
                Return IsReadOnly
            End Get
            Set(value As Boolean)
                IsReadOnly = value
            End Set
        End Property

        Public WriteOnly Property HorizontalHeaderContentAlignment As HorizontalAlignment
            Set(value As HorizontalAlignment)
                HeaderStyle = New Style(GetType(Primitives.DataGridColumnHeader))
                HeaderStyle.Setters.Add(New Setter(Control.HorizontalContentAlignmentProperty, value))
            End Set
        End Property
    End Class

    Public Class TableView
        Public ReadOnly Property SearchControl As New TextBox

        Public Event MouseDoubleClick As MouseButtonEventHandler

        Friend Sub OnMouseDoubleClick(e As MouseButtonEventArgs)
            RaiseEvent MouseDoubleClick(Me, e)
        End Sub
    End Class

End Namespace
