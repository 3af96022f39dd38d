' A Windows Forms window with nine WebBrowser fields, each created when the form is constructed
' and declared WithEvents so event handlers can bind to it through Handles clauses.
Partial Public Class Autoclicker
    Inherits System.Windows.Forms.Form

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Field initializers run before the constructor body, so these browsers already exist when
    ''' InitializeComponent runs.
    ''' </summary>
    Private WithEvents NuevoWebBrowser1 As New WebBrowser
    Private WithEvents NuevoWebBrowser2 As New WebBrowser
    Private WithEvents NuevoWebBrowser3 As New WebBrowser
    Private WithEvents NuevoWebBrowser4 As New WebBrowser
    Private WithEvents NuevoWebBrowser5 As New WebBrowser
    Private WithEvents NuevoWebBrowser6 As New WebBrowser
    Private WithEvents NuevoWebBrowser7 As New WebBrowser
    Private WithEvents NuevoWebBrowser8 As New WebBrowser
    Private WithEvents NuevoWebBrowser9 As New WebBrowser

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' A false disposing value means a finalizer call, so the managed container is left
            ' untouched.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' The base disposal sits in Finally, so it still runs if components.Dispose throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
