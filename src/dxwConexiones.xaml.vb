' A dialog that shows a list of Conexion records in a grid and hands back the one the user picks.
' Accepting stores the grid's current row in ConexionSeleccionada and closes with DialogResult
' True, while cancelling closes with False.
Imports System.Windows
Imports System.Windows.Input
Imports DevExpress.Xpf.Core

Public Class dxwConexiones


    Public Property ConexionSeleccionada As Conexion

    Private _lc As List(Of Conexion)

    Private Sub btAceptar_Click(sender As Object, e As RoutedEventArgs)

        ' With no current row, accepting does nothing and the window stays open.
        If gc.CurrentItem IsNot Nothing Then
            Dim Conexion As Conexion = gc.CurrentItem
            ConexionSeleccionada = Conexion
            DialogResult = True
            Me.Close()
        End If


    End Sub
    Private Sub btCancelar_Click(sender As Object, e As RoutedEventArgs)
        DialogResult = False
        Me.Close()
    End Sub

    Private Sub dxw_Loaded(sender As Object, e As RoutedEventArgs) Handles Me.Loaded

        Try

            gc.ItemsSource = _lc
            gc.View.SearchControl.Focus()

        Catch ex As Exception
            DXMessageBox.Show(ex.Message, "Error")
        Finally
            ' Runs whether or not binding failed, so any active splash screen is closed.
            If DXSplashScreen.IsActive Then
                DXSplashScreen.Close()
            End If
        End Try

    End Sub

    Public Sub New(ByVal lc As List(Of Conexion))
        _lc = lc
        InitializeComponent()
    End Sub

    Private Sub dxw_PreviewKeyDown(sender As Object, e As Input.KeyEventArgs) Handles Me.PreviewKeyDown

        ' Enter pressed anywhere in the window, including the search box, accepts. Nothing is
        ' passed because btAceptar_Click never reads its arguments.
        If e.Key = Key.Enter Then
            btAceptar_Click(Nothing, Nothing)
        End If

    End Sub

    Private Sub tv_MouseDoubleClick(sender As Object, e As Input.MouseButtonEventArgs) Handles tv.MouseDoubleClick

        btAceptar_Click(Nothing, Nothing)

    End Sub
End Class

''' <summary>
''' Holds one connection's settings, which the dialog only displays and returns.
''' </summary>
Public Class Conexion

    Public Property Nombre As String
    Public Property ServidorLocal As String
    Public Property ServidorRemoto As String
    Public Property PuertoLocal As Integer
    Public Property PuertoRemoto As Integer
    Public Property Database As String
    Public Property Usuario As String
    Public Property Contraseña As String

End Class
