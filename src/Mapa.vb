' Partial Windows Forms form that builds working-file paths in the user's temp directory and
' disposes its designer components before the base form cleans up.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Mapa
    Inherits System.Windows.Forms.Form

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    Public LangSPPC As String = System.IO.Path.GetTempPath() & "LangSPPC.tmp"
    ''' <summary>
    ''' The numeric literal 5 is implicitly converted, so this field starts as the text "5".
    ''' </summary>
    Public Idioma As String = 5
    Private Linea As String
    ''' <summary>
    ''' These three paths share the sysconfigurator subfolder of the temp directory, unlike
    ''' LangSPPC.
    ''' </summary>
    Private rutrabajo As String = System.IO.Path.GetTempPath() & "sysconfigurator\map.tmp"
    Private rutrabajo2 As String = System.IO.Path.GetTempPath() & "sysconfigurator\switchmap.tmp"
    Private rusystxt As String = System.IO.Path.GetTempPath() & "sysconfigurator\sys.tmp"
    Private Posicion As Int32
    Private Posicion1 As Int32

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block ensures the base form is still disposed if disposing the components
        ' throws.
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
